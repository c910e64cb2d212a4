<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MiniWindow
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MiniWindow))
        Me.changgui = New DevComponents.DotNetBar.LabelX
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.jibeng = New DevComponents.DotNetBar.LabelX
        Me.zixun = New DevComponents.DotNetBar.LabelX
        Me.shishang = New DevComponents.DotNetBar.LabelX
        Me.chanping = New DevComponents.DotNetBar.LabelX
        Me.qiye = New DevComponents.DotNetBar.LabelX
        Me.shangji = New DevComponents.DotNetBar.LabelX
        Me.zhaoping = New DevComponents.DotNetBar.LabelX
        Me.guanli = New DevComponents.DotNetBar.LabelX
        Me.zhuanjia = New DevComponents.DotNetBar.LabelX
        Me.zhanhui = New DevComponents.DotNetBar.LabelX
        Me.gouwu = New DevComponents.DotNetBar.LabelX
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.zuixiaohua = New System.Windows.Forms.PictureBox
        Me.guanbi = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.nianyueri = New System.Windows.Forms.Label
        Me.jiazaitianqi = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.zhishibiao1 = New System.Windows.Forms.PictureBox
        Me.guanbi1 = New System.Windows.Forms.PictureBox
        Me.zuixiaohua1 = New System.Windows.Forms.PictureBox
        Me.dingbu = New System.Windows.Forms.PictureBox
        Me.zhishibiao2 = New System.Windows.Forms.PictureBox
        Me.zhishibiao3 = New System.Windows.Forms.PictureBox
        Me.zhishibiao4 = New System.Windows.Forms.PictureBox
        Me.zhishibiao5 = New System.Windows.Forms.PictureBox
        Me.zhishibiao6 = New System.Windows.Forms.PictureBox
        Me.zhishibiao7 = New System.Windows.Forms.PictureBox
        Me.zhishibiao8 = New System.Windows.Forms.PictureBox
        Me.zhishibiao9 = New System.Windows.Forms.PictureBox
        Me.zhishibiao10 = New System.Windows.Forms.PictureBox
        Me.zhishibiao11 = New System.Windows.Forms.PictureBox
        Me.zhishibiao12 = New System.Windows.Forms.PictureBox
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tianqijiazai = New System.Windows.Forms.WebBrowser
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zuixiaohua, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.guanbi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.guanbi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zuixiaohua1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dingbu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhishibiao12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'changgui
        '
        Me.changgui.BackColor = System.Drawing.Color.Transparent
        Me.changgui.Cursor = System.Windows.Forms.Cursors.Hand
        Me.changgui.Font = New System.Drawing.Font("宋体", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.changgui.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.changgui.Location = New System.Drawing.Point(9, 56)
        Me.changgui.Name = "changgui"
        Me.changgui.Size = New System.Drawing.Size(68, 20)
        Me.changgui.TabIndex = 1
        Me.changgui.Text = "常规提醒"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.背景线
        Me.PictureBox1.Location = New System.Drawing.Point(0, 82)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(702, 364)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景_底部
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox2.Location = New System.Drawing.Point(0, 445)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(702, 8)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'jibeng
        '
        Me.jibeng.BackColor = System.Drawing.Color.Transparent
        Me.jibeng.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jibeng.Font = New System.Drawing.Font("宋体", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.jibeng.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.jibeng.Location = New System.Drawing.Point(92, 56)
        Me.jibeng.Name = "jibeng"
        Me.jibeng.Size = New System.Drawing.Size(68, 20)
        Me.jibeng.TabIndex = 4
        Me.jibeng.Text = "基本提醒"
        '
        'zixun
        '
        Me.zixun.BackColor = System.Drawing.Color.Transparent
        Me.zixun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.zixun.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.zixun.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.zixun.Location = New System.Drawing.Point(173, 56)
        Me.zixun.Name = "zixun"
        Me.zixun.Size = New System.Drawing.Size(37, 20)
        Me.zixun.TabIndex = 5
        Me.zixun.Text = "资讯"
        '
        'shishang
        '
        Me.shishang.BackColor = System.Drawing.Color.Transparent
        Me.shishang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shishang.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.shishang.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.shishang.Location = New System.Drawing.Point(226, 56)
        Me.shishang.Name = "shishang"
        Me.shishang.Size = New System.Drawing.Size(37, 20)
        Me.shishang.TabIndex = 6
        Me.shishang.Text = "时尚"
        '
        'chanping
        '
        Me.chanping.BackColor = System.Drawing.Color.Transparent
        Me.chanping.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chanping.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.chanping.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chanping.Location = New System.Drawing.Point(277, 56)
        Me.chanping.Name = "chanping"
        Me.chanping.Size = New System.Drawing.Size(37, 20)
        Me.chanping.TabIndex = 7
        Me.chanping.Text = "产品"
        '
        'qiye
        '
        Me.qiye.BackColor = System.Drawing.Color.Transparent
        Me.qiye.Cursor = System.Windows.Forms.Cursors.Hand
        Me.qiye.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.qiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.qiye.Location = New System.Drawing.Point(329, 56)
        Me.qiye.Name = "qiye"
        Me.qiye.Size = New System.Drawing.Size(37, 20)
        Me.qiye.TabIndex = 8
        Me.qiye.Text = "企业"
        '
        'shangji
        '
        Me.shangji.BackColor = System.Drawing.Color.Transparent
        Me.shangji.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shangji.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.shangji.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.shangji.Location = New System.Drawing.Point(380, 56)
        Me.shangji.Name = "shangji"
        Me.shangji.Size = New System.Drawing.Size(37, 20)
        Me.shangji.TabIndex = 9
        Me.shangji.Text = "商机"
        '
        'zhaoping
        '
        Me.zhaoping.BackColor = System.Drawing.Color.Transparent
        Me.zhaoping.Cursor = System.Windows.Forms.Cursors.Hand
        Me.zhaoping.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.zhaoping.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.zhaoping.Location = New System.Drawing.Point(429, 56)
        Me.zhaoping.Name = "zhaoping"
        Me.zhaoping.Size = New System.Drawing.Size(37, 20)
        Me.zhaoping.TabIndex = 10
        Me.zhaoping.Text = "招聘"
        '
        'guanli
        '
        Me.guanli.BackColor = System.Drawing.Color.Transparent
        Me.guanli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.guanli.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.guanli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.guanli.Location = New System.Drawing.Point(481, 56)
        Me.guanli.Name = "guanli"
        Me.guanli.Size = New System.Drawing.Size(37, 20)
        Me.guanli.TabIndex = 11
        Me.guanli.Text = "管理"
        '
        'zhuanjia
        '
        Me.zhuanjia.BackColor = System.Drawing.Color.Transparent
        Me.zhuanjia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.zhuanjia.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.zhuanjia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.zhuanjia.Location = New System.Drawing.Point(532, 56)
        Me.zhuanjia.Name = "zhuanjia"
        Me.zhuanjia.Size = New System.Drawing.Size(37, 20)
        Me.zhuanjia.TabIndex = 12
        Me.zhuanjia.Text = "专家"
        '
        'zhanhui
        '
        Me.zhanhui.BackColor = System.Drawing.Color.Transparent
        Me.zhanhui.Cursor = System.Windows.Forms.Cursors.Hand
        Me.zhanhui.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.zhanhui.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.zhanhui.Location = New System.Drawing.Point(584, 56)
        Me.zhanhui.Name = "zhanhui"
        Me.zhanhui.Size = New System.Drawing.Size(37, 20)
        Me.zhanhui.TabIndex = 13
        Me.zhanhui.Text = "展会"
        '
        'gouwu
        '
        Me.gouwu.BackColor = System.Drawing.Color.Transparent
        Me.gouwu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gouwu.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.gouwu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gouwu.Location = New System.Drawing.Point(636, 56)
        Me.gouwu.Name = "gouwu"
        Me.gouwu.Size = New System.Drawing.Size(37, 20)
        Me.gouwu.TabIndex = 14
        Me.gouwu.Text = "购物"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景线
        Me.PictureBox3.Image = My.Resources.Resources.logo
        Me.PictureBox3.Location = New System.Drawing.Point(11, 13)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(135, 30)
        Me.PictureBox3.TabIndex = 15
        Me.PictureBox3.TabStop = False
        '
        'zuixiaohua
        '
        Me.zuixiaohua.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.zuixiaohua.BackgroundImage = My.Resources.Resources.最小化1
        Me.zuixiaohua.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.zuixiaohua.Location = New System.Drawing.Point(642, 0)
        Me.zuixiaohua.Name = "zuixiaohua"
        Me.zuixiaohua.Size = New System.Drawing.Size(30, 24)
        Me.zuixiaohua.TabIndex = 16
        Me.zuixiaohua.TabStop = False
        '
        'guanbi
        '
        Me.guanbi.BackgroundImage = My.Resources.Resources.背景线
        Me.guanbi.Image = My.Resources.Resources.关闭1
        Me.guanbi.Location = New System.Drawing.Point(671, 0)
        Me.guanbi.Name = "guanbi"
        Me.guanbi.Size = New System.Drawing.Size(30, 24)
        Me.guanbi.TabIndex = 17
        Me.guanbi.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.背景线
        Me.PictureBox6.Image = My.Resources.Resources.迷你版
        Me.PictureBox6.Location = New System.Drawing.Point(145, 26)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(60, 15)
        Me.PictureBox6.TabIndex = 18
        Me.PictureBox6.TabStop = False
        '
        'nianyueri
        '
        Me.nianyueri.AutoSize = True
        Me.nianyueri.BackColor = System.Drawing.Color.Transparent
        Me.nianyueri.ForeColor = System.Drawing.Color.Purple
        Me.nianyueri.Location = New System.Drawing.Point(219, 29)
        Me.nianyueri.Name = "nianyueri"
        Me.nianyueri.Size = New System.Drawing.Size(137, 12)
        Me.nianyueri.TabIndex = 19
        Me.nianyueri.Text = "2012年7月12日   星期四"
        '
        'jiazaitianqi
        '
        Me.jiazaitianqi.AutoSize = True
        Me.jiazaitianqi.BackColor = System.Drawing.Color.Transparent
        Me.jiazaitianqi.ForeColor = System.Drawing.Color.Purple
        Me.jiazaitianqi.Location = New System.Drawing.Point(416, 29)
        Me.jiazaitianqi.Name = "jiazaitianqi"
        Me.jiazaitianqi.Size = New System.Drawing.Size(11, 12)
        Me.jiazaitianqi.TabIndex = 20
        Me.jiazaitianqi.Text = " "
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox7.Location = New System.Drawing.Point(82, 58)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox7.TabIndex = 21
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox8.Location = New System.Drawing.Point(165, 58)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox8.TabIndex = 22
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox9.Location = New System.Drawing.Point(216, 57)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox9.TabIndex = 23
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox10.Location = New System.Drawing.Point(269, 57)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox10.TabIndex = 24
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox11.Location = New System.Drawing.Point(319, 57)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox11.TabIndex = 25
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox12.Location = New System.Drawing.Point(370, 58)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox12.TabIndex = 26
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox13.Location = New System.Drawing.Point(421, 57)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox13.TabIndex = 27
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox14.Location = New System.Drawing.Point(471, 57)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox14.TabIndex = 28
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox15.Location = New System.Drawing.Point(524, 57)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox15.TabIndex = 29
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox16.Location = New System.Drawing.Point(575, 57)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox16.TabIndex = 30
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackgroundImage = My.Resources.Resources.竖线
        Me.PictureBox17.Location = New System.Drawing.Point(626, 58)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(1, 12)
        Me.PictureBox17.TabIndex = 31
        Me.PictureBox17.TabStop = False
        '
        'zhishibiao1
        '
        Me.zhishibiao1.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao1.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao1.Location = New System.Drawing.Point(38, 75)
        Me.zhishibiao1.Name = "zhishibiao1"
        Me.zhishibiao1.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao1.TabIndex = 32
        Me.zhishibiao1.TabStop = False
        '
        'guanbi1
        '
        Me.guanbi1.BackgroundImage = My.Resources.Resources.背景线
        Me.guanbi1.Image = My.Resources.Resources.关闭2
        Me.guanbi1.Location = New System.Drawing.Point(671, 0)
        Me.guanbi1.Name = "guanbi1"
        Me.guanbi1.Size = New System.Drawing.Size(30, 24)
        Me.guanbi1.TabIndex = 34
        Me.guanbi1.TabStop = False
        Me.guanbi1.Visible = False
        '
        'zuixiaohua1
        '
        Me.zuixiaohua1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.zuixiaohua1.BackgroundImage = My.Resources.Resources.最小化2
        Me.zuixiaohua1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.zuixiaohua1.Location = New System.Drawing.Point(642, 0)
        Me.zuixiaohua1.Name = "zuixiaohua1"
        Me.zuixiaohua1.Size = New System.Drawing.Size(30, 24)
        Me.zuixiaohua1.TabIndex = 33
        Me.zuixiaohua1.TabStop = False
        Me.zuixiaohua1.Visible = False
        '
        'dingbu
        '
        Me.dingbu.BackgroundImage = My.Resources.Resources.背景_顶部
        Me.dingbu.Dock = System.Windows.Forms.DockStyle.Top
        Me.dingbu.Location = New System.Drawing.Point(0, 0)
        Me.dingbu.Name = "dingbu"
        Me.dingbu.Size = New System.Drawing.Size(702, 43)
        Me.dingbu.TabIndex = 35
        Me.dingbu.TabStop = False
        '
        'zhishibiao2
        '
        Me.zhishibiao2.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao2.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao2.Location = New System.Drawing.Point(119, 75)
        Me.zhishibiao2.Name = "zhishibiao2"
        Me.zhishibiao2.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao2.TabIndex = 36
        Me.zhishibiao2.TabStop = False
        Me.zhishibiao2.Visible = False
        '
        'zhishibiao3
        '
        Me.zhishibiao3.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao3.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao3.Location = New System.Drawing.Point(187, 75)
        Me.zhishibiao3.Name = "zhishibiao3"
        Me.zhishibiao3.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao3.TabIndex = 36
        Me.zhishibiao3.TabStop = False
        Me.zhishibiao3.Visible = False
        '
        'zhishibiao4
        '
        Me.zhishibiao4.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao4.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao4.Location = New System.Drawing.Point(239, 75)
        Me.zhishibiao4.Name = "zhishibiao4"
        Me.zhishibiao4.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao4.TabIndex = 36
        Me.zhishibiao4.TabStop = False
        Me.zhishibiao4.Visible = False
        '
        'zhishibiao5
        '
        Me.zhishibiao5.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao5.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao5.Location = New System.Drawing.Point(291, 75)
        Me.zhishibiao5.Name = "zhishibiao5"
        Me.zhishibiao5.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao5.TabIndex = 36
        Me.zhishibiao5.TabStop = False
        Me.zhishibiao5.Visible = False
        '
        'zhishibiao6
        '
        Me.zhishibiao6.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao6.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao6.Location = New System.Drawing.Point(343, 75)
        Me.zhishibiao6.Name = "zhishibiao6"
        Me.zhishibiao6.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao6.TabIndex = 36
        Me.zhishibiao6.TabStop = False
        Me.zhishibiao6.Visible = False
        '
        'zhishibiao7
        '
        Me.zhishibiao7.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao7.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao7.Location = New System.Drawing.Point(393, 75)
        Me.zhishibiao7.Name = "zhishibiao7"
        Me.zhishibiao7.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao7.TabIndex = 36
        Me.zhishibiao7.TabStop = False
        Me.zhishibiao7.Visible = False
        '
        'zhishibiao8
        '
        Me.zhishibiao8.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao8.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao8.Location = New System.Drawing.Point(442, 75)
        Me.zhishibiao8.Name = "zhishibiao8"
        Me.zhishibiao8.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao8.TabIndex = 36
        Me.zhishibiao8.TabStop = False
        Me.zhishibiao8.Visible = False
        '
        'zhishibiao9
        '
        Me.zhishibiao9.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao9.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao9.Location = New System.Drawing.Point(494, 75)
        Me.zhishibiao9.Name = "zhishibiao9"
        Me.zhishibiao9.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao9.TabIndex = 36
        Me.zhishibiao9.TabStop = False
        Me.zhishibiao9.Visible = False
        '
        'zhishibiao10
        '
        Me.zhishibiao10.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao10.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao10.Location = New System.Drawing.Point(544, 75)
        Me.zhishibiao10.Name = "zhishibiao10"
        Me.zhishibiao10.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao10.TabIndex = 36
        Me.zhishibiao10.TabStop = False
        Me.zhishibiao10.Visible = False
        '
        'zhishibiao11
        '
        Me.zhishibiao11.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao11.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao11.Location = New System.Drawing.Point(598, 75)
        Me.zhishibiao11.Name = "zhishibiao11"
        Me.zhishibiao11.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao11.TabIndex = 36
        Me.zhishibiao11.TabStop = False
        Me.zhishibiao11.Visible = False
        '
        'zhishibiao12
        '
        Me.zhishibiao12.BackColor = System.Drawing.Color.Transparent
        Me.zhishibiao12.BackgroundImage = My.Resources.Resources.顶部_三角形
        Me.zhishibiao12.Location = New System.Drawing.Point(651, 75)
        Me.zhishibiao12.Name = "zhishibiao12"
        Me.zhishibiao12.Size = New System.Drawing.Size(10, 5)
        Me.zhishibiao12.TabIndex = 36
        Me.zhishibiao12.TabStop = False
        Me.zhishibiao12.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(2, 83)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(698, 369)
        Me.WebBrowser1.TabIndex = 37
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(2, 82)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(698, 369)
        Me.Panel1.TabIndex = 38
        '
        'tianqijiazai
        '
        Me.tianqijiazai.Location = New System.Drawing.Point(676, 52)
        Me.tianqijiazai.MinimumSize = New System.Drawing.Size(20, 20)
        Me.tianqijiazai.Name = "tianqijiazai"
        Me.tianqijiazai.ScrollBarsEnabled = False
        Me.tianqijiazai.Size = New System.Drawing.Size(20, 20)
        Me.tianqijiazai.TabIndex = 39
        Me.tianqijiazai.Visible = False
        '
        'MiniWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.背景_顶部
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(702, 453)
        Me.Controls.Add(Me.tianqijiazai)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.zhishibiao12)
        Me.Controls.Add(Me.zhishibiao11)
        Me.Controls.Add(Me.zhishibiao10)
        Me.Controls.Add(Me.zhishibiao9)
        Me.Controls.Add(Me.zhishibiao8)
        Me.Controls.Add(Me.zhishibiao7)
        Me.Controls.Add(Me.zhishibiao6)
        Me.Controls.Add(Me.zhishibiao5)
        Me.Controls.Add(Me.zhishibiao4)
        Me.Controls.Add(Me.zhishibiao3)
        Me.Controls.Add(Me.zhishibiao2)
        Me.Controls.Add(Me.guanbi1)
        Me.Controls.Add(Me.zuixiaohua1)
        Me.Controls.Add(Me.zhishibiao1)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.jiazaitianqi)
        Me.Controls.Add(Me.nianyueri)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.guanbi)
        Me.Controls.Add(Me.zuixiaohua)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.gouwu)
        Me.Controls.Add(Me.zhanhui)
        Me.Controls.Add(Me.zhuanjia)
        Me.Controls.Add(Me.guanli)
        Me.Controls.Add(Me.zhaoping)
        Me.Controls.Add(Me.shangji)
        Me.Controls.Add(Me.qiye)
        Me.Controls.Add(Me.chanping)
        Me.Controls.Add(Me.shishang)
        Me.Controls.Add(Me.zixun)
        Me.Controls.Add(Me.jibeng)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.changgui)
        Me.Controls.Add(Me.dingbu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MiniWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "美酷网提醒迷您窗"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zuixiaohua, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.guanbi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.guanbi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zuixiaohua1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dingbu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhishibiao12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents changgui As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents jibeng As DevComponents.DotNetBar.LabelX
    Friend WithEvents zixun As DevComponents.DotNetBar.LabelX
    Friend WithEvents shishang As DevComponents.DotNetBar.LabelX
    Friend WithEvents chanping As DevComponents.DotNetBar.LabelX
    Friend WithEvents qiye As DevComponents.DotNetBar.LabelX
    Friend WithEvents shangji As DevComponents.DotNetBar.LabelX
    Friend WithEvents zhaoping As DevComponents.DotNetBar.LabelX
    Friend WithEvents guanli As DevComponents.DotNetBar.LabelX
    Friend WithEvents zhuanjia As DevComponents.DotNetBar.LabelX
    Friend WithEvents zhanhui As DevComponents.DotNetBar.LabelX
    Friend WithEvents gouwu As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents zuixiaohua As System.Windows.Forms.PictureBox
    Friend WithEvents guanbi As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents nianyueri As System.Windows.Forms.Label
    Friend WithEvents jiazaitianqi As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao1 As System.Windows.Forms.PictureBox
    Friend WithEvents guanbi1 As System.Windows.Forms.PictureBox
    Friend WithEvents zuixiaohua1 As System.Windows.Forms.PictureBox
    Friend WithEvents dingbu As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao2 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao3 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao4 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao5 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao6 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao7 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao8 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao9 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao10 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao11 As System.Windows.Forms.PictureBox
    Friend WithEvents zhishibiao12 As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tianqijiazai As System.Windows.Forms.WebBrowser
End Class
