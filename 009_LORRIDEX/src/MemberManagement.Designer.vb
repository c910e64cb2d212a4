<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemberManagement
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.JianDang_1 = New System.Windows.Forms.PictureBox()
        Me.JianDang_2 = New System.Windows.Forms.Label()
        Me.pifuceshi_2 = New System.Windows.Forms.Label()
        Me.pifuceshi_1 = New System.Windows.Forms.PictureBox()
        Me.HuiYuanGuanli_2 = New System.Windows.Forms.Label()
        Me.HuiYuanGuanli_1 = New System.Windows.Forms.PictureBox()
        Me.XiaoFei_2 = New System.Windows.Forms.Label()
        Me.XiaoFei_1 = New System.Windows.Forms.PictureBox()
        Me.ChongZhi_2 = New System.Windows.Forms.Label()
        Me.ChongZhi_1 = New System.Windows.Forms.PictureBox()
        Me.JiFenDuiHuan_2 = New System.Windows.Forms.Label()
        Me.JiFenDuiHuan_1 = New System.Windows.Forms.PictureBox()
        Me.Kehuhuifang_2 = New System.Windows.Forms.Label()
        Me.Kehuhuifang_1 = New System.Windows.Forms.PictureBox()
        Me.yuyueguanli_2 = New System.Windows.Forms.Label()
        Me.yuyueguanli_1 = New System.Windows.Forms.PictureBox()
        Me.xiaofeichaxun_1 = New System.Windows.Forms.Label()
        Me.chongzhitongji_1 = New System.Windows.Forms.Label()
        Me.qingkuangtongji_1 = New System.Windows.Forms.Label()
        Me.dunhuanchaxun_1 = New System.Windows.Forms.Label()
        Me.daodianlu_1 = New System.Windows.Forms.Label()
        Me.tunhuanjilu_1 = New System.Windows.Forms.Label()
        Me.zhuanjieshao_1 = New System.Windows.Forms.Label()
        Me.qiankuanminxi_1 = New System.Windows.Forms.Label()
        Me.huifangminxi_1 = New System.Windows.Forms.Label()
        Me.cheshiminxi_1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.xiaofeichaxun_2 = New System.Windows.Forms.PictureBox()
        Me.chongzhitongji_2 = New System.Windows.Forms.PictureBox()
        Me.qingkuangtongji_2 = New System.Windows.Forms.PictureBox()
        Me.dunhuanchaxun_2 = New System.Windows.Forms.PictureBox()
        Me.daodianlu_2 = New System.Windows.Forms.PictureBox()
        Me.tunhuanjilu_2 = New System.Windows.Forms.PictureBox()
        Me.zhuanjieshao_2 = New System.Windows.Forms.PictureBox()
        Me.qiankuanminxi_2 = New System.Windows.Forms.PictureBox()
        Me.huifangminxi_2 = New System.Windows.Forms.PictureBox()
        Me.cheshiminxi_2 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JianDang_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pifuceshi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HuiYuanGuanli_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XiaoFei_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChongZhi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JiFenDuiHuan_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kehuhuifang_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.yuyueguanli_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xiaofeichaxun_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chongzhitongji_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qingkuangtongji_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dunhuanchaxun_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.daodianlu_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tunhuanjilu_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zhuanjieshao_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qiankuanminxi_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.huifangminxi_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cheshiminxi_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 650)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'JianDang_1
        '
        Me.JianDang_1.BackColor = System.Drawing.Color.Transparent
        Me.JianDang_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.JianDang_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.JianDang_1.Image = Global.LORRIDEX.My.Resources.Resources.会员建档
        Me.JianDang_1.Location = New System.Drawing.Point(513, 36)
        Me.JianDang_1.Name = "JianDang_1"
        Me.JianDang_1.Size = New System.Drawing.Size(100, 80)
        Me.JianDang_1.TabIndex = 30
        Me.JianDang_1.TabStop = False
        '
        'JianDang_2
        '
        Me.JianDang_2.AutoSize = True
        Me.JianDang_2.BackColor = System.Drawing.Color.Transparent
        Me.JianDang_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.JianDang_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.JianDang_2.Location = New System.Drawing.Point(524, 119)
        Me.JianDang_2.Name = "JianDang_2"
        Me.JianDang_2.Size = New System.Drawing.Size(76, 16)
        Me.JianDang_2.TabIndex = 31
        Me.JianDang_2.Text = "会员建档"
        '
        'pifuceshi_2
        '
        Me.pifuceshi_2.AutoSize = True
        Me.pifuceshi_2.BackColor = System.Drawing.Color.Transparent
        Me.pifuceshi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pifuceshi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.pifuceshi_2.Location = New System.Drawing.Point(364, 500)
        Me.pifuceshi_2.Name = "pifuceshi_2"
        Me.pifuceshi_2.Size = New System.Drawing.Size(76, 16)
        Me.pifuceshi_2.TabIndex = 39
        Me.pifuceshi_2.Text = "皮肤测试"
        '
        'pifuceshi_1
        '
        Me.pifuceshi_1.BackColor = System.Drawing.Color.Transparent
        Me.pifuceshi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pifuceshi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pifuceshi_1.Image = Global.LORRIDEX.My.Resources.Resources.皮肤测试
        Me.pifuceshi_1.Location = New System.Drawing.Point(369, 417)
        Me.pifuceshi_1.Name = "pifuceshi_1"
        Me.pifuceshi_1.Size = New System.Drawing.Size(67, 80)
        Me.pifuceshi_1.TabIndex = 38
        Me.pifuceshi_1.TabStop = False
        '
        'HuiYuanGuanli_2
        '
        Me.HuiYuanGuanli_2.AutoSize = True
        Me.HuiYuanGuanli_2.BackColor = System.Drawing.Color.Transparent
        Me.HuiYuanGuanli_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HuiYuanGuanli_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.HuiYuanGuanli_2.Location = New System.Drawing.Point(661, 502)
        Me.HuiYuanGuanli_2.Name = "HuiYuanGuanli_2"
        Me.HuiYuanGuanli_2.Size = New System.Drawing.Size(76, 16)
        Me.HuiYuanGuanli_2.TabIndex = 37
        Me.HuiYuanGuanli_2.Text = "会员管理"
        '
        'HuiYuanGuanli_1
        '
        Me.HuiYuanGuanli_1.BackColor = System.Drawing.Color.Transparent
        Me.HuiYuanGuanli_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.HuiYuanGuanli_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HuiYuanGuanli_1.Image = Global.LORRIDEX.My.Resources.Resources.会员管理2
        Me.HuiYuanGuanli_1.Location = New System.Drawing.Point(652, 419)
        Me.HuiYuanGuanli_1.Name = "HuiYuanGuanli_1"
        Me.HuiYuanGuanli_1.Size = New System.Drawing.Size(102, 80)
        Me.HuiYuanGuanli_1.TabIndex = 36
        Me.HuiYuanGuanli_1.TabStop = False
        '
        'XiaoFei_2
        '
        Me.XiaoFei_2.AutoSize = True
        Me.XiaoFei_2.BackColor = System.Drawing.Color.Transparent
        Me.XiaoFei_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XiaoFei_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.XiaoFei_2.Location = New System.Drawing.Point(722, 344)
        Me.XiaoFei_2.Name = "XiaoFei_2"
        Me.XiaoFei_2.Size = New System.Drawing.Size(76, 16)
        Me.XiaoFei_2.TabIndex = 35
        Me.XiaoFei_2.Text = "会员消费"
        '
        'XiaoFei_1
        '
        Me.XiaoFei_1.BackColor = System.Drawing.Color.Transparent
        Me.XiaoFei_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.XiaoFei_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XiaoFei_1.Image = Global.LORRIDEX.My.Resources.Resources.会员消费1
        Me.XiaoFei_1.Location = New System.Drawing.Point(718, 261)
        Me.XiaoFei_1.Name = "XiaoFei_1"
        Me.XiaoFei_1.Size = New System.Drawing.Size(84, 80)
        Me.XiaoFei_1.TabIndex = 34
        Me.XiaoFei_1.TabStop = False
        '
        'ChongZhi_2
        '
        Me.ChongZhi_2.AutoSize = True
        Me.ChongZhi_2.BackColor = System.Drawing.Color.Transparent
        Me.ChongZhi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChongZhi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ChongZhi_2.Location = New System.Drawing.Point(687, 180)
        Me.ChongZhi_2.Name = "ChongZhi_2"
        Me.ChongZhi_2.Size = New System.Drawing.Size(76, 16)
        Me.ChongZhi_2.TabIndex = 33
        Me.ChongZhi_2.Text = "会员充值"
        '
        'ChongZhi_1
        '
        Me.ChongZhi_1.BackColor = System.Drawing.Color.Transparent
        Me.ChongZhi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChongZhi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChongZhi_1.Image = Global.LORRIDEX.My.Resources.Resources.会员充值4
        Me.ChongZhi_1.Location = New System.Drawing.Point(689, 97)
        Me.ChongZhi_1.Name = "ChongZhi_1"
        Me.ChongZhi_1.Size = New System.Drawing.Size(72, 80)
        Me.ChongZhi_1.TabIndex = 32
        Me.ChongZhi_1.TabStop = False
        '
        'JiFenDuiHuan_2
        '
        Me.JiFenDuiHuan_2.AutoSize = True
        Me.JiFenDuiHuan_2.BackColor = System.Drawing.Color.Transparent
        Me.JiFenDuiHuan_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.JiFenDuiHuan_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.JiFenDuiHuan_2.Location = New System.Drawing.Point(502, 539)
        Me.JiFenDuiHuan_2.Name = "JiFenDuiHuan_2"
        Me.JiFenDuiHuan_2.Size = New System.Drawing.Size(76, 16)
        Me.JiFenDuiHuan_2.TabIndex = 41
        Me.JiFenDuiHuan_2.Text = "积分兑换"
        '
        'JiFenDuiHuan_1
        '
        Me.JiFenDuiHuan_1.BackColor = System.Drawing.Color.Transparent
        Me.JiFenDuiHuan_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.JiFenDuiHuan_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.JiFenDuiHuan_1.Image = Global.LORRIDEX.My.Resources.Resources.积分兑换
        Me.JiFenDuiHuan_1.Location = New System.Drawing.Point(503, 456)
        Me.JiFenDuiHuan_1.Name = "JiFenDuiHuan_1"
        Me.JiFenDuiHuan_1.Size = New System.Drawing.Size(80, 80)
        Me.JiFenDuiHuan_1.TabIndex = 40
        Me.JiFenDuiHuan_1.TabStop = False
        '
        'Kehuhuifang_2
        '
        Me.Kehuhuifang_2.AutoSize = True
        Me.Kehuhuifang_2.BackColor = System.Drawing.Color.Transparent
        Me.Kehuhuifang_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Kehuhuifang_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Kehuhuifang_2.Location = New System.Drawing.Point(296, 343)
        Me.Kehuhuifang_2.Name = "Kehuhuifang_2"
        Me.Kehuhuifang_2.Size = New System.Drawing.Size(76, 16)
        Me.Kehuhuifang_2.TabIndex = 43
        Me.Kehuhuifang_2.Text = "客户回访"
        '
        'Kehuhuifang_1
        '
        Me.Kehuhuifang_1.BackColor = System.Drawing.Color.Transparent
        Me.Kehuhuifang_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Kehuhuifang_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Kehuhuifang_1.Image = Global.LORRIDEX.My.Resources.Resources.客户回访2
        Me.Kehuhuifang_1.Location = New System.Drawing.Point(288, 261)
        Me.Kehuhuifang_1.Name = "Kehuhuifang_1"
        Me.Kehuhuifang_1.Size = New System.Drawing.Size(93, 80)
        Me.Kehuhuifang_1.TabIndex = 42
        Me.Kehuhuifang_1.TabStop = False
        '
        'yuyueguanli_2
        '
        Me.yuyueguanli_2.AutoSize = True
        Me.yuyueguanli_2.BackColor = System.Drawing.Color.Transparent
        Me.yuyueguanli_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yuyueguanli_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.yuyueguanli_2.Location = New System.Drawing.Point(347, 180)
        Me.yuyueguanli_2.Name = "yuyueguanli_2"
        Me.yuyueguanli_2.Size = New System.Drawing.Size(76, 16)
        Me.yuyueguanli_2.TabIndex = 45
        Me.yuyueguanli_2.Text = "预约管理"
        '
        'yuyueguanli_1
        '
        Me.yuyueguanli_1.BackColor = System.Drawing.Color.Transparent
        Me.yuyueguanli_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.yuyueguanli_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yuyueguanli_1.Image = Global.LORRIDEX.My.Resources.Resources.预约管理
        Me.yuyueguanli_1.Location = New System.Drawing.Point(335, 97)
        Me.yuyueguanli_1.Name = "yuyueguanli_1"
        Me.yuyueguanli_1.Size = New System.Drawing.Size(100, 80)
        Me.yuyueguanli_1.TabIndex = 44
        Me.yuyueguanli_1.TabStop = False
        '
        'xiaofeichaxun_1
        '
        Me.xiaofeichaxun_1.AutoSize = True
        Me.xiaofeichaxun_1.BackColor = System.Drawing.Color.Transparent
        Me.xiaofeichaxun_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.xiaofeichaxun_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.xiaofeichaxun_1.Location = New System.Drawing.Point(872, 49)
        Me.xiaofeichaxun_1.Name = "xiaofeichaxun_1"
        Me.xiaofeichaxun_1.Size = New System.Drawing.Size(91, 14)
        Me.xiaofeichaxun_1.TabIndex = 31
        Me.xiaofeichaxun_1.Text = "会员消费查询"
        '
        'chongzhitongji_1
        '
        Me.chongzhitongji_1.AutoSize = True
        Me.chongzhitongji_1.BackColor = System.Drawing.Color.Transparent
        Me.chongzhitongji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chongzhitongji_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chongzhitongji_1.Location = New System.Drawing.Point(872, 72)
        Me.chongzhitongji_1.Name = "chongzhitongji_1"
        Me.chongzhitongji_1.Size = New System.Drawing.Size(91, 14)
        Me.chongzhitongji_1.TabIndex = 46
        Me.chongzhitongji_1.Text = "会员充值统计"
        '
        'qingkuangtongji_1
        '
        Me.qingkuangtongji_1.AutoSize = True
        Me.qingkuangtongji_1.BackColor = System.Drawing.Color.Transparent
        Me.qingkuangtongji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.qingkuangtongji_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.qingkuangtongji_1.Location = New System.Drawing.Point(872, 96)
        Me.qingkuangtongji_1.Name = "qingkuangtongji_1"
        Me.qingkuangtongji_1.Size = New System.Drawing.Size(91, 14)
        Me.qingkuangtongji_1.TabIndex = 47
        Me.qingkuangtongji_1.Text = "会员档案统计"
        '
        'dunhuanchaxun_1
        '
        Me.dunhuanchaxun_1.AutoSize = True
        Me.dunhuanchaxun_1.BackColor = System.Drawing.Color.Transparent
        Me.dunhuanchaxun_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dunhuanchaxun_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.dunhuanchaxun_1.Location = New System.Drawing.Point(872, 121)
        Me.dunhuanchaxun_1.Name = "dunhuanchaxun_1"
        Me.dunhuanchaxun_1.Size = New System.Drawing.Size(91, 14)
        Me.dunhuanchaxun_1.TabIndex = 48
        Me.dunhuanchaxun_1.Text = "积分兑换查询"
        '
        'daodianlu_1
        '
        Me.daodianlu_1.AutoSize = True
        Me.daodianlu_1.BackColor = System.Drawing.Color.Transparent
        Me.daodianlu_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.daodianlu_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.daodianlu_1.Location = New System.Drawing.Point(872, 144)
        Me.daodianlu_1.Name = "daodianlu_1"
        Me.daodianlu_1.Size = New System.Drawing.Size(77, 14)
        Me.daodianlu_1.TabIndex = 49
        Me.daodianlu_1.Text = "会员到店率"
        '
        'tunhuanjilu_1
        '
        Me.tunhuanjilu_1.AutoSize = True
        Me.tunhuanjilu_1.BackColor = System.Drawing.Color.Transparent
        Me.tunhuanjilu_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tunhuanjilu_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tunhuanjilu_1.Location = New System.Drawing.Point(872, 168)
        Me.tunhuanjilu_1.Name = "tunhuanjilu_1"
        Me.tunhuanjilu_1.Size = New System.Drawing.Size(91, 14)
        Me.tunhuanjilu_1.TabIndex = 50
        Me.tunhuanjilu_1.Text = "会员退换记录"
        '
        'zhuanjieshao_1
        '
        Me.zhuanjieshao_1.AutoSize = True
        Me.zhuanjieshao_1.BackColor = System.Drawing.Color.Transparent
        Me.zhuanjieshao_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.zhuanjieshao_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.zhuanjieshao_1.Location = New System.Drawing.Point(872, 193)
        Me.zhuanjieshao_1.Name = "zhuanjieshao_1"
        Me.zhuanjieshao_1.Size = New System.Drawing.Size(77, 14)
        Me.zhuanjieshao_1.TabIndex = 51
        Me.zhuanjieshao_1.Text = "积分转介绍"
        '
        'qiankuanminxi_1
        '
        Me.qiankuanminxi_1.AutoSize = True
        Me.qiankuanminxi_1.BackColor = System.Drawing.Color.Transparent
        Me.qiankuanminxi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.qiankuanminxi_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.qiankuanminxi_1.Location = New System.Drawing.Point(872, 216)
        Me.qiankuanminxi_1.Name = "qiankuanminxi_1"
        Me.qiankuanminxi_1.Size = New System.Drawing.Size(91, 14)
        Me.qiankuanminxi_1.TabIndex = 52
        Me.qiankuanminxi_1.Text = "欠款支付明细"
        '
        'huifangminxi_1
        '
        Me.huifangminxi_1.AutoSize = True
        Me.huifangminxi_1.BackColor = System.Drawing.Color.Transparent
        Me.huifangminxi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.huifangminxi_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.huifangminxi_1.Location = New System.Drawing.Point(872, 240)
        Me.huifangminxi_1.Name = "huifangminxi_1"
        Me.huifangminxi_1.Size = New System.Drawing.Size(91, 14)
        Me.huifangminxi_1.TabIndex = 53
        Me.huifangminxi_1.Text = "客户回访明细"
        '
        'cheshiminxi_1
        '
        Me.cheshiminxi_1.AutoSize = True
        Me.cheshiminxi_1.BackColor = System.Drawing.Color.Transparent
        Me.cheshiminxi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cheshiminxi_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cheshiminxi_1.Location = New System.Drawing.Point(872, 264)
        Me.cheshiminxi_1.Name = "cheshiminxi_1"
        Me.cheshiminxi_1.Size = New System.Drawing.Size(91, 14)
        Me.cheshiminxi_1.TabIndex = 54
        Me.cheshiminxi_1.Text = "皮肤测试明细"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = Global.LORRIDEX.My.Resources.Resources.会员
        Me.PictureBox2.Location = New System.Drawing.Point(428, 170)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(245, 251)
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'xiaofeichaxun_2
        '
        Me.xiaofeichaxun_2.BackColor = System.Drawing.Color.Transparent
        Me.xiaofeichaxun_2.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.会员消费查询
        Me.xiaofeichaxun_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xiaofeichaxun_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.xiaofeichaxun_2.Location = New System.Drawing.Point(851, 45)
        Me.xiaofeichaxun_2.Name = "xiaofeichaxun_2"
        Me.xiaofeichaxun_2.Size = New System.Drawing.Size(20, 20)
        Me.xiaofeichaxun_2.TabIndex = 55
        Me.xiaofeichaxun_2.TabStop = False
        '
        'chongzhitongji_2
        '
        Me.chongzhitongji_2.BackColor = System.Drawing.Color.Transparent
        Me.chongzhitongji_2.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.会员充值统计
        Me.chongzhitongji_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.chongzhitongji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chongzhitongji_2.Location = New System.Drawing.Point(851, 69)
        Me.chongzhitongji_2.Name = "chongzhitongji_2"
        Me.chongzhitongji_2.Size = New System.Drawing.Size(20, 20)
        Me.chongzhitongji_2.TabIndex = 56
        Me.chongzhitongji_2.TabStop = False
        '
        'qingkuangtongji_2
        '
        Me.qingkuangtongji_2.BackColor = System.Drawing.Color.Transparent
        Me.qingkuangtongji_2.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.会员情况统计
        Me.qingkuangtongji_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.qingkuangtongji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.qingkuangtongji_2.Location = New System.Drawing.Point(851, 93)
        Me.qingkuangtongji_2.Name = "qingkuangtongji_2"
        Me.qingkuangtongji_2.Size = New System.Drawing.Size(20, 20)
        Me.qingkuangtongji_2.TabIndex = 57
        Me.qingkuangtongji_2.TabStop = False
        '
        'dunhuanchaxun_2
        '
        Me.dunhuanchaxun_2.BackColor = System.Drawing.Color.Transparent
        Me.dunhuanchaxun_2.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.积分兑换查询
        Me.dunhuanchaxun_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.dunhuanchaxun_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dunhuanchaxun_2.Location = New System.Drawing.Point(851, 117)
        Me.dunhuanchaxun_2.Name = "dunhuanchaxun_2"
        Me.dunhuanchaxun_2.Size = New System.Drawing.Size(20, 20)
        Me.dunhuanchaxun_2.TabIndex = 58
        Me.dunhuanchaxun_2.TabStop = False
        '
        'daodianlu_2
        '
        Me.daodianlu_2.BackColor = System.Drawing.Color.Transparent
        Me.daodianlu_2.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.会员到店率
        Me.daodianlu_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.daodianlu_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.daodianlu_2.Location = New System.Drawing.Point(851, 141)
        Me.daodianlu_2.Name = "daodianlu_2"
        Me.daodianlu_2.Size = New System.Drawing.Size(20, 20)
        Me.daodianlu_2.TabIndex = 59
        Me.daodianlu_2.TabStop = False
        '
        'tunhuanjilu_2
        '
        Me.tunhuanjilu_2.BackColor = System.Drawing.Color.Transparent
        Me.tunhuanjilu_2.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.退换记录
        Me.tunhuanjilu_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tunhuanjilu_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tunhuanjilu_2.Location = New System.Drawing.Point(851, 165)
        Me.tunhuanjilu_2.Name = "tunhuanjilu_2"
        Me.tunhuanjilu_2.Size = New System.Drawing.Size(20, 20)
        Me.tunhuanjilu_2.TabIndex = 60
        Me.tunhuanjilu_2.TabStop = False
        '
        'zhuanjieshao_2
        '
        Me.zhuanjieshao_2.BackColor = System.Drawing.Color.Transparent
        Me.zhuanjieshao_2.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.积分转介绍
        Me.zhuanjieshao_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.zhuanjieshao_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.zhuanjieshao_2.Location = New System.Drawing.Point(851, 189)
        Me.zhuanjieshao_2.Name = "zhuanjieshao_2"
        Me.zhuanjieshao_2.Size = New System.Drawing.Size(20, 20)
        Me.zhuanjieshao_2.TabIndex = 61
        Me.zhuanjieshao_2.TabStop = False
        '
        'qiankuanminxi_2
        '
        Me.qiankuanminxi_2.BackColor = System.Drawing.Color.Transparent
        Me.qiankuanminxi_2.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.欠款支付明细
        Me.qiankuanminxi_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.qiankuanminxi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.qiankuanminxi_2.Location = New System.Drawing.Point(851, 213)
        Me.qiankuanminxi_2.Name = "qiankuanminxi_2"
        Me.qiankuanminxi_2.Size = New System.Drawing.Size(20, 20)
        Me.qiankuanminxi_2.TabIndex = 62
        Me.qiankuanminxi_2.TabStop = False
        '
        'huifangminxi_2
        '
        Me.huifangminxi_2.BackColor = System.Drawing.Color.Transparent
        Me.huifangminxi_2.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.客户回访明细
        Me.huifangminxi_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.huifangminxi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.huifangminxi_2.Location = New System.Drawing.Point(851, 237)
        Me.huifangminxi_2.Name = "huifangminxi_2"
        Me.huifangminxi_2.Size = New System.Drawing.Size(20, 20)
        Me.huifangminxi_2.TabIndex = 63
        Me.huifangminxi_2.TabStop = False
        '
        'cheshiminxi_2
        '
        Me.cheshiminxi_2.BackColor = System.Drawing.Color.Transparent
        Me.cheshiminxi_2.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.皮肤测试明细
        Me.cheshiminxi_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cheshiminxi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cheshiminxi_2.Location = New System.Drawing.Point(851, 260)
        Me.cheshiminxi_2.Name = "cheshiminxi_2"
        Me.cheshiminxi_2.Size = New System.Drawing.Size(20, 20)
        Me.cheshiminxi_2.TabIndex = 64
        Me.cheshiminxi_2.TabStop = False
        '
        'MemberManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.软件背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.cheshiminxi_2)
        Me.Controls.Add(Me.huifangminxi_2)
        Me.Controls.Add(Me.qiankuanminxi_2)
        Me.Controls.Add(Me.zhuanjieshao_2)
        Me.Controls.Add(Me.tunhuanjilu_2)
        Me.Controls.Add(Me.daodianlu_2)
        Me.Controls.Add(Me.dunhuanchaxun_2)
        Me.Controls.Add(Me.qingkuangtongji_2)
        Me.Controls.Add(Me.chongzhitongji_2)
        Me.Controls.Add(Me.xiaofeichaxun_2)
        Me.Controls.Add(Me.cheshiminxi_1)
        Me.Controls.Add(Me.huifangminxi_1)
        Me.Controls.Add(Me.qiankuanminxi_1)
        Me.Controls.Add(Me.zhuanjieshao_1)
        Me.Controls.Add(Me.tunhuanjilu_1)
        Me.Controls.Add(Me.daodianlu_1)
        Me.Controls.Add(Me.dunhuanchaxun_1)
        Me.Controls.Add(Me.qingkuangtongji_1)
        Me.Controls.Add(Me.chongzhitongji_1)
        Me.Controls.Add(Me.yuyueguanli_2)
        Me.Controls.Add(Me.yuyueguanli_1)
        Me.Controls.Add(Me.Kehuhuifang_2)
        Me.Controls.Add(Me.Kehuhuifang_1)
        Me.Controls.Add(Me.JiFenDuiHuan_2)
        Me.Controls.Add(Me.JiFenDuiHuan_1)
        Me.Controls.Add(Me.pifuceshi_2)
        Me.Controls.Add(Me.pifuceshi_1)
        Me.Controls.Add(Me.HuiYuanGuanli_2)
        Me.Controls.Add(Me.HuiYuanGuanli_1)
        Me.Controls.Add(Me.XiaoFei_2)
        Me.Controls.Add(Me.XiaoFei_1)
        Me.Controls.Add(Me.ChongZhi_2)
        Me.Controls.Add(Me.ChongZhi_1)
        Me.Controls.Add(Me.xiaofeichaxun_1)
        Me.Controls.Add(Me.JianDang_2)
        Me.Controls.Add(Me.JianDang_1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "MemberManagement"
        Me.Size = New System.Drawing.Size(1020, 650)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JianDang_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pifuceshi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HuiYuanGuanli_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XiaoFei_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChongZhi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JiFenDuiHuan_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kehuhuifang_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.yuyueguanli_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xiaofeichaxun_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chongzhitongji_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qingkuangtongji_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dunhuanchaxun_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.daodianlu_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tunhuanjilu_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zhuanjieshao_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qiankuanminxi_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.huifangminxi_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cheshiminxi_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents JianDang_1 As System.Windows.Forms.PictureBox
    Friend WithEvents JianDang_2 As System.Windows.Forms.Label
    Friend WithEvents pifuceshi_2 As System.Windows.Forms.Label
    Friend WithEvents pifuceshi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents HuiYuanGuanli_2 As System.Windows.Forms.Label
    Friend WithEvents HuiYuanGuanli_1 As System.Windows.Forms.PictureBox
    Friend WithEvents XiaoFei_2 As System.Windows.Forms.Label
    Friend WithEvents XiaoFei_1 As System.Windows.Forms.PictureBox
    Friend WithEvents ChongZhi_2 As System.Windows.Forms.Label
    Friend WithEvents ChongZhi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents JiFenDuiHuan_2 As System.Windows.Forms.Label
    Friend WithEvents JiFenDuiHuan_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Kehuhuifang_2 As System.Windows.Forms.Label
    Friend WithEvents Kehuhuifang_1 As System.Windows.Forms.PictureBox
    Friend WithEvents yuyueguanli_2 As System.Windows.Forms.Label
    Friend WithEvents yuyueguanli_1 As System.Windows.Forms.PictureBox
    Friend WithEvents xiaofeichaxun_1 As System.Windows.Forms.Label
    Friend WithEvents chongzhitongji_1 As System.Windows.Forms.Label
    Friend WithEvents qingkuangtongji_1 As System.Windows.Forms.Label
    Friend WithEvents dunhuanchaxun_1 As System.Windows.Forms.Label
    Friend WithEvents daodianlu_1 As System.Windows.Forms.Label
    Friend WithEvents tunhuanjilu_1 As System.Windows.Forms.Label
    Friend WithEvents zhuanjieshao_1 As System.Windows.Forms.Label
    Friend WithEvents qiankuanminxi_1 As System.Windows.Forms.Label
    Friend WithEvents huifangminxi_1 As System.Windows.Forms.Label
    Friend WithEvents cheshiminxi_1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents xiaofeichaxun_2 As System.Windows.Forms.PictureBox
    Friend WithEvents chongzhitongji_2 As System.Windows.Forms.PictureBox
    Friend WithEvents qingkuangtongji_2 As System.Windows.Forms.PictureBox
    Friend WithEvents dunhuanchaxun_2 As System.Windows.Forms.PictureBox
    Friend WithEvents daodianlu_2 As System.Windows.Forms.PictureBox
    Friend WithEvents tunhuanjilu_2 As System.Windows.Forms.PictureBox
    Friend WithEvents zhuanjieshao_2 As System.Windows.Forms.PictureBox
    Friend WithEvents qiankuanminxi_2 As System.Windows.Forms.PictureBox
    Friend WithEvents huifangminxi_2 As System.Windows.Forms.PictureBox
    Friend WithEvents cheshiminxi_2 As System.Windows.Forms.PictureBox
End Class
