<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PersonnelManagement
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
        Me.chongzhitiche_2 = New System.Windows.Forms.Label()
        Me.chongzhitiche_1 = New System.Windows.Forms.PictureBox()
        Me.fuwuticheng_2 = New System.Windows.Forms.Label()
        Me.fuwuticheng_1 = New System.Windows.Forms.PictureBox()
        Me.xiaoshoutongji_2 = New System.Windows.Forms.Label()
        Me.xiaoshoutongji_1 = New System.Windows.Forms.PictureBox()
        Me.gongzidengji_2 = New System.Windows.Forms.Label()
        Me.gongzidengji_1 = New System.Windows.Forms.PictureBox()
        Me.yejiticheng_2 = New System.Windows.Forms.Label()
        Me.yejiticheng_1 = New System.Windows.Forms.PictureBox()
        Me.YuanGongJianDang_2 = New System.Windows.Forms.Label()
        Me.YuanGongJianDang_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.duanxingtongji_2 = New System.Windows.Forms.Label()
        Me.duanxingtongji_1 = New System.Windows.Forms.PictureBox()
        Me.yuangongkaoqing_2 = New System.Windows.Forms.Label()
        Me.yuangongkaoqing_1 = New System.Windows.Forms.PictureBox()
        Me.chuqingjilu_2 = New System.Windows.Forms.Label()
        Me.chuqingjilu_1 = New System.Windows.Forms.PictureBox()
        Me.kaoqingtongji_2 = New System.Windows.Forms.Label()
        Me.kaoqingtongji_1 = New System.Windows.Forms.PictureBox()
        Me.kaoqingshezhi_2 = New System.Windows.Forms.Label()
        Me.kaoqingshezhi_1 = New System.Windows.Forms.PictureBox()
        Me.kaoqingguanli_2 = New System.Windows.Forms.Label()
        Me.kaoqingguanli_1 = New System.Windows.Forms.PictureBox()
        Me.banciguanli_2 = New System.Windows.Forms.Label()
        Me.banciguanli_1 = New System.Windows.Forms.PictureBox()
        CType(Me.chongzhitiche_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fuwuticheng_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xiaoshoutongji_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gongzidengji_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.yejiticheng_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YuanGongJianDang_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.duanxingtongji_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.yuangongkaoqing_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chuqingjilu_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kaoqingtongji_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kaoqingshezhi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kaoqingguanli_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.banciguanli_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chongzhitiche_2
        '
        Me.chongzhitiche_2.AutoSize = True
        Me.chongzhitiche_2.BackColor = System.Drawing.Color.Transparent
        Me.chongzhitiche_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chongzhitiche_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chongzhitiche_2.Location = New System.Drawing.Point(751, 449)
        Me.chongzhitiche_2.Name = "chongzhitiche_2"
        Me.chongzhitiche_2.Size = New System.Drawing.Size(110, 16)
        Me.chongzhitiche_2.TabIndex = 72
        Me.chongzhitiche_2.Text = "充值提成明细"
        '
        'chongzhitiche_1
        '
        Me.chongzhitiche_1.BackColor = System.Drawing.Color.Transparent
        Me.chongzhitiche_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.chongzhitiche_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chongzhitiche_1.Image = My.Resources.Resources.充值提成明细1
        Me.chongzhitiche_1.Location = New System.Drawing.Point(757, 383)
        Me.chongzhitiche_1.Name = "chongzhitiche_1"
        Me.chongzhitiche_1.Size = New System.Drawing.Size(98, 64)
        Me.chongzhitiche_1.TabIndex = 71
        Me.chongzhitiche_1.TabStop = False
        '
        'fuwuticheng_2
        '
        Me.fuwuticheng_2.AutoSize = True
        Me.fuwuticheng_2.BackColor = System.Drawing.Color.Transparent
        Me.fuwuticheng_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fuwuticheng_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.fuwuticheng_2.Location = New System.Drawing.Point(681, 557)
        Me.fuwuticheng_2.Name = "fuwuticheng_2"
        Me.fuwuticheng_2.Size = New System.Drawing.Size(110, 16)
        Me.fuwuticheng_2.TabIndex = 70
        Me.fuwuticheng_2.Text = "服务提成明细"
        '
        'fuwuticheng_1
        '
        Me.fuwuticheng_1.BackColor = System.Drawing.Color.Transparent
        Me.fuwuticheng_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.fuwuticheng_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fuwuticheng_1.Image = My.Resources.Resources.服务提成明细1
        Me.fuwuticheng_1.Location = New System.Drawing.Point(695, 479)
        Me.fuwuticheng_1.Name = "fuwuticheng_1"
        Me.fuwuticheng_1.Size = New System.Drawing.Size(83, 77)
        Me.fuwuticheng_1.TabIndex = 69
        Me.fuwuticheng_1.TabStop = False
        '
        'xiaoshoutongji_2
        '
        Me.xiaoshoutongji_2.AutoSize = True
        Me.xiaoshoutongji_2.BackColor = System.Drawing.Color.Transparent
        Me.xiaoshoutongji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.xiaoshoutongji_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.xiaoshoutongji_2.Location = New System.Drawing.Point(775, 343)
        Me.xiaoshoutongji_2.Name = "xiaoshoutongji_2"
        Me.xiaoshoutongji_2.Size = New System.Drawing.Size(110, 16)
        Me.xiaoshoutongji_2.TabIndex = 68
        Me.xiaoshoutongji_2.Text = "员工销售统计"
        '
        'xiaoshoutongji_1
        '
        Me.xiaoshoutongji_1.BackColor = System.Drawing.Color.Transparent
        Me.xiaoshoutongji_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xiaoshoutongji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.xiaoshoutongji_1.Image = My.Resources.Resources.员工销售统计2
        Me.xiaoshoutongji_1.Location = New System.Drawing.Point(795, 260)
        Me.xiaoshoutongji_1.Name = "xiaoshoutongji_1"
        Me.xiaoshoutongji_1.Size = New System.Drawing.Size(69, 82)
        Me.xiaoshoutongji_1.TabIndex = 67
        Me.xiaoshoutongji_1.TabStop = False
        '
        'gongzidengji_2
        '
        Me.gongzidengji_2.AutoSize = True
        Me.gongzidengji_2.BackColor = System.Drawing.Color.Transparent
        Me.gongzidengji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gongzidengji_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.gongzidengji_2.Location = New System.Drawing.Point(754, 225)
        Me.gongzidengji_2.Name = "gongzidengji_2"
        Me.gongzidengji_2.Size = New System.Drawing.Size(110, 16)
        Me.gongzidengji_2.TabIndex = 66
        Me.gongzidengji_2.Text = "员工工资登记"
        '
        'gongzidengji_1
        '
        Me.gongzidengji_1.BackColor = System.Drawing.Color.Transparent
        Me.gongzidengji_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.gongzidengji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gongzidengji_1.Image = My.Resources.Resources.员工工资登记1
        Me.gongzidengji_1.Location = New System.Drawing.Point(757, 154)
        Me.gongzidengji_1.Name = "gongzidengji_1"
        Me.gongzidengji_1.Size = New System.Drawing.Size(101, 70)
        Me.gongzidengji_1.TabIndex = 65
        Me.gongzidengji_1.TabStop = False
        '
        'yejiticheng_2
        '
        Me.yejiticheng_2.AutoSize = True
        Me.yejiticheng_2.BackColor = System.Drawing.Color.Transparent
        Me.yejiticheng_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yejiticheng_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.yejiticheng_2.Location = New System.Drawing.Point(668, 134)
        Me.yejiticheng_2.Name = "yejiticheng_2"
        Me.yejiticheng_2.Size = New System.Drawing.Size(110, 16)
        Me.yejiticheng_2.TabIndex = 64
        Me.yejiticheng_2.Text = "员工业绩提成"
        '
        'yejiticheng_1
        '
        Me.yejiticheng_1.BackColor = System.Drawing.Color.Transparent
        Me.yejiticheng_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.yejiticheng_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yejiticheng_1.Image = My.Resources.Resources.员工提成业绩2
        Me.yejiticheng_1.Location = New System.Drawing.Point(681, 66)
        Me.yejiticheng_1.Name = "yejiticheng_1"
        Me.yejiticheng_1.Size = New System.Drawing.Size(82, 67)
        Me.yejiticheng_1.TabIndex = 63
        Me.yejiticheng_1.TabStop = False
        '
        'YuanGongJianDang_2
        '
        Me.YuanGongJianDang_2.AutoSize = True
        Me.YuanGongJianDang_2.BackColor = System.Drawing.Color.Transparent
        Me.YuanGongJianDang_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YuanGongJianDang_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.YuanGongJianDang_2.Location = New System.Drawing.Point(561, 117)
        Me.YuanGongJianDang_2.Name = "YuanGongJianDang_2"
        Me.YuanGongJianDang_2.Size = New System.Drawing.Size(76, 16)
        Me.YuanGongJianDang_2.TabIndex = 62
        Me.YuanGongJianDang_2.Text = "员工建档"
        '
        'YuanGongJianDang_1
        '
        Me.YuanGongJianDang_1.BackColor = System.Drawing.Color.Transparent
        Me.YuanGongJianDang_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.YuanGongJianDang_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YuanGongJianDang_1.Image = My.Resources.Resources.员工建档1
        Me.YuanGongJianDang_1.Location = New System.Drawing.Point(550, 14)
        Me.YuanGongJianDang_1.Name = "YuanGongJianDang_1"
        Me.YuanGongJianDang_1.Size = New System.Drawing.Size(100, 100)
        Me.YuanGongJianDang_1.TabIndex = 61
        Me.YuanGongJianDang_1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 650)
        Me.PictureBox1.TabIndex = 60
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.人事
        Me.PictureBox2.Location = New System.Drawing.Point(460, 192)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(245, 251)
        Me.PictureBox2.TabIndex = 58
        Me.PictureBox2.TabStop = False
        '
        'duanxingtongji_2
        '
        Me.duanxingtongji_2.AutoSize = True
        Me.duanxingtongji_2.BackColor = System.Drawing.Color.Transparent
        Me.duanxingtongji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.duanxingtongji_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.duanxingtongji_2.Location = New System.Drawing.Point(589, 600)
        Me.duanxingtongji_2.Name = "duanxingtongji_2"
        Me.duanxingtongji_2.Size = New System.Drawing.Size(76, 16)
        Me.duanxingtongji_2.TabIndex = 74
        Me.duanxingtongji_2.Text = "短信统计"
        '
        'duanxingtongji_1
        '
        Me.duanxingtongji_1.BackColor = System.Drawing.Color.Transparent
        Me.duanxingtongji_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.duanxingtongji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.duanxingtongji_1.Image = My.Resources.Resources.短信统计2
        Me.duanxingtongji_1.Location = New System.Drawing.Point(575, 516)
        Me.duanxingtongji_1.Name = "duanxingtongji_1"
        Me.duanxingtongji_1.Size = New System.Drawing.Size(100, 80)
        Me.duanxingtongji_1.TabIndex = 73
        Me.duanxingtongji_1.TabStop = False
        '
        'yuangongkaoqing_2
        '
        Me.yuangongkaoqing_2.AutoSize = True
        Me.yuangongkaoqing_2.BackColor = System.Drawing.Color.Transparent
        Me.yuangongkaoqing_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yuangongkaoqing_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.yuangongkaoqing_2.Location = New System.Drawing.Point(354, 553)
        Me.yuangongkaoqing_2.Name = "yuangongkaoqing_2"
        Me.yuangongkaoqing_2.Size = New System.Drawing.Size(110, 16)
        Me.yuangongkaoqing_2.TabIndex = 76
        Me.yuangongkaoqing_2.Text = "员工考勤信息"
        '
        'yuangongkaoqing_1
        '
        Me.yuangongkaoqing_1.BackColor = System.Drawing.Color.Transparent
        Me.yuangongkaoqing_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.yuangongkaoqing_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yuangongkaoqing_1.Image = My.Resources.Resources.考勤信息管理
        Me.yuangongkaoqing_1.Location = New System.Drawing.Point(369, 468)
        Me.yuangongkaoqing_1.Name = "yuangongkaoqing_1"
        Me.yuangongkaoqing_1.Size = New System.Drawing.Size(80, 83)
        Me.yuangongkaoqing_1.TabIndex = 75
        Me.yuangongkaoqing_1.TabStop = False
        '
        'chuqingjilu_2
        '
        Me.chuqingjilu_2.AutoSize = True
        Me.chuqingjilu_2.BackColor = System.Drawing.Color.Transparent
        Me.chuqingjilu_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chuqingjilu_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chuqingjilu_2.Location = New System.Drawing.Point(473, 584)
        Me.chuqingjilu_2.Name = "chuqingjilu_2"
        Me.chuqingjilu_2.Size = New System.Drawing.Size(76, 16)
        Me.chuqingjilu_2.TabIndex = 78
        Me.chuqingjilu_2.Text = "出勤记录"
        '
        'chuqingjilu_1
        '
        Me.chuqingjilu_1.BackColor = System.Drawing.Color.Transparent
        Me.chuqingjilu_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.chuqingjilu_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chuqingjilu_1.Image = My.Resources.Resources.考勤记录1
        Me.chuqingjilu_1.Location = New System.Drawing.Point(474, 506)
        Me.chuqingjilu_1.Name = "chuqingjilu_1"
        Me.chuqingjilu_1.Size = New System.Drawing.Size(75, 76)
        Me.chuqingjilu_1.TabIndex = 77
        Me.chuqingjilu_1.TabStop = False
        '
        'kaoqingtongji_2
        '
        Me.kaoqingtongji_2.AutoSize = True
        Me.kaoqingtongji_2.BackColor = System.Drawing.Color.Transparent
        Me.kaoqingtongji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kaoqingtongji_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.kaoqingtongji_2.Location = New System.Drawing.Point(313, 441)
        Me.kaoqingtongji_2.Name = "kaoqingtongji_2"
        Me.kaoqingtongji_2.Size = New System.Drawing.Size(76, 16)
        Me.kaoqingtongji_2.TabIndex = 80
        Me.kaoqingtongji_2.Text = "考勤统计"
        '
        'kaoqingtongji_1
        '
        Me.kaoqingtongji_1.BackColor = System.Drawing.Color.Transparent
        Me.kaoqingtongji_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.kaoqingtongji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kaoqingtongji_1.Image = My.Resources.Resources.考勤统计1
        Me.kaoqingtongji_1.Location = New System.Drawing.Point(315, 362)
        Me.kaoqingtongji_1.Name = "kaoqingtongji_1"
        Me.kaoqingtongji_1.Size = New System.Drawing.Size(72, 77)
        Me.kaoqingtongji_1.TabIndex = 79
        Me.kaoqingtongji_1.TabStop = False
        '
        'kaoqingshezhi_2
        '
        Me.kaoqingshezhi_2.AutoSize = True
        Me.kaoqingshezhi_2.BackColor = System.Drawing.Color.Transparent
        Me.kaoqingshezhi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kaoqingshezhi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.kaoqingshezhi_2.Location = New System.Drawing.Point(324, 192)
        Me.kaoqingshezhi_2.Name = "kaoqingshezhi_2"
        Me.kaoqingshezhi_2.Size = New System.Drawing.Size(110, 16)
        Me.kaoqingshezhi_2.TabIndex = 82
        Me.kaoqingshezhi_2.Text = "考勤规则设置"
        '
        'kaoqingshezhi_1
        '
        Me.kaoqingshezhi_1.BackColor = System.Drawing.Color.Transparent
        Me.kaoqingshezhi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.kaoqingshezhi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kaoqingshezhi_1.Image = My.Resources.Resources.考勤设置
        Me.kaoqingshezhi_1.Location = New System.Drawing.Point(338, 116)
        Me.kaoqingshezhi_1.Name = "kaoqingshezhi_1"
        Me.kaoqingshezhi_1.Size = New System.Drawing.Size(80, 74)
        Me.kaoqingshezhi_1.TabIndex = 81
        Me.kaoqingshezhi_1.TabStop = False
        '
        'kaoqingguanli_2
        '
        Me.kaoqingguanli_2.AutoSize = True
        Me.kaoqingguanli_2.BackColor = System.Drawing.Color.Transparent
        Me.kaoqingguanli_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kaoqingguanli_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.kaoqingguanli_2.Location = New System.Drawing.Point(445, 130)
        Me.kaoqingguanli_2.Name = "kaoqingguanli_2"
        Me.kaoqingguanli_2.Size = New System.Drawing.Size(76, 16)
        Me.kaoqingguanli_2.TabIndex = 84
        Me.kaoqingguanli_2.Text = "考勤管理"
        '
        'kaoqingguanli_1
        '
        Me.kaoqingguanli_1.BackColor = System.Drawing.Color.Transparent
        Me.kaoqingguanli_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.kaoqingguanli_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.kaoqingguanli_1.Image = My.Resources.Resources.考勤管理1
        Me.kaoqingguanli_1.Location = New System.Drawing.Point(448, 51)
        Me.kaoqingguanli_1.Name = "kaoqingguanli_1"
        Me.kaoqingguanli_1.Size = New System.Drawing.Size(68, 77)
        Me.kaoqingguanli_1.TabIndex = 83
        Me.kaoqingguanli_1.TabStop = False
        '
        'banciguanli_2
        '
        Me.banciguanli_2.AutoSize = True
        Me.banciguanli_2.BackColor = System.Drawing.Color.Transparent
        Me.banciguanli_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.banciguanli_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.banciguanli_2.Location = New System.Drawing.Point(314, 316)
        Me.banciguanli_2.Name = "banciguanli_2"
        Me.banciguanli_2.Size = New System.Drawing.Size(76, 16)
        Me.banciguanli_2.TabIndex = 86
        Me.banciguanli_2.Text = "班次管理"
        '
        'banciguanli_1
        '
        Me.banciguanli_1.BackColor = System.Drawing.Color.Transparent
        Me.banciguanli_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.banciguanli_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.banciguanli_1.Image = My.Resources.Resources.员工考勤统计
        Me.banciguanli_1.Location = New System.Drawing.Point(299, 241)
        Me.banciguanli_1.Name = "banciguanli_1"
        Me.banciguanli_1.Size = New System.Drawing.Size(107, 73)
        Me.banciguanli_1.TabIndex = 85
        Me.banciguanli_1.TabStop = False
        '
        'PersonnelManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImage = My.Resources.Resources.软件背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.banciguanli_2)
        Me.Controls.Add(Me.banciguanli_1)
        Me.Controls.Add(Me.kaoqingguanli_2)
        Me.Controls.Add(Me.kaoqingguanli_1)
        Me.Controls.Add(Me.kaoqingshezhi_2)
        Me.Controls.Add(Me.kaoqingshezhi_1)
        Me.Controls.Add(Me.kaoqingtongji_2)
        Me.Controls.Add(Me.kaoqingtongji_1)
        Me.Controls.Add(Me.chuqingjilu_2)
        Me.Controls.Add(Me.chuqingjilu_1)
        Me.Controls.Add(Me.yuangongkaoqing_2)
        Me.Controls.Add(Me.yuangongkaoqing_1)
        Me.Controls.Add(Me.duanxingtongji_2)
        Me.Controls.Add(Me.duanxingtongji_1)
        Me.Controls.Add(Me.chongzhitiche_2)
        Me.Controls.Add(Me.chongzhitiche_1)
        Me.Controls.Add(Me.fuwuticheng_2)
        Me.Controls.Add(Me.fuwuticheng_1)
        Me.Controls.Add(Me.xiaoshoutongji_2)
        Me.Controls.Add(Me.xiaoshoutongji_1)
        Me.Controls.Add(Me.gongzidengji_2)
        Me.Controls.Add(Me.gongzidengji_1)
        Me.Controls.Add(Me.yejiticheng_2)
        Me.Controls.Add(Me.yejiticheng_1)
        Me.Controls.Add(Me.YuanGongJianDang_2)
        Me.Controls.Add(Me.YuanGongJianDang_1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Name = "PersonnelManagement"
        Me.Size = New System.Drawing.Size(1020, 650)
        CType(Me.chongzhitiche_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fuwuticheng_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xiaoshoutongji_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gongzidengji_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.yejiticheng_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YuanGongJianDang_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.duanxingtongji_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.yuangongkaoqing_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chuqingjilu_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kaoqingtongji_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kaoqingshezhi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kaoqingguanli_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.banciguanli_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chongzhitiche_2 As System.Windows.Forms.Label
    Friend WithEvents chongzhitiche_1 As System.Windows.Forms.PictureBox
    Friend WithEvents fuwuticheng_2 As System.Windows.Forms.Label
    Friend WithEvents fuwuticheng_1 As System.Windows.Forms.PictureBox
    Friend WithEvents xiaoshoutongji_2 As System.Windows.Forms.Label
    Friend WithEvents xiaoshoutongji_1 As System.Windows.Forms.PictureBox
    Friend WithEvents gongzidengji_2 As System.Windows.Forms.Label
    Friend WithEvents gongzidengji_1 As System.Windows.Forms.PictureBox
    Friend WithEvents yejiticheng_2 As System.Windows.Forms.Label
    Friend WithEvents yejiticheng_1 As System.Windows.Forms.PictureBox
    Friend WithEvents YuanGongJianDang_2 As System.Windows.Forms.Label
    Friend WithEvents YuanGongJianDang_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents duanxingtongji_2 As System.Windows.Forms.Label
    Friend WithEvents duanxingtongji_1 As System.Windows.Forms.PictureBox
    Friend WithEvents yuangongkaoqing_2 As System.Windows.Forms.Label
    Friend WithEvents yuangongkaoqing_1 As System.Windows.Forms.PictureBox
    Friend WithEvents chuqingjilu_2 As System.Windows.Forms.Label
    Friend WithEvents chuqingjilu_1 As System.Windows.Forms.PictureBox
    Friend WithEvents kaoqingtongji_2 As System.Windows.Forms.Label
    Friend WithEvents kaoqingtongji_1 As System.Windows.Forms.PictureBox
    Friend WithEvents kaoqingshezhi_2 As System.Windows.Forms.Label
    Friend WithEvents kaoqingshezhi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents kaoqingguanli_2 As System.Windows.Forms.Label
    Friend WithEvents kaoqingguanli_1 As System.Windows.Forms.PictureBox
    Friend WithEvents banciguanli_2 As System.Windows.Forms.Label
    Friend WithEvents banciguanli_1 As System.Windows.Forms.PictureBox

End Class
