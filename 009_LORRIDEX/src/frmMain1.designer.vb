<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain1))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.CtrlBioComm = New Axzkemkeeper.AxCZKEM
        Me.btn_CXJL = New DevComponents.DotNetBar.ButtonX
        Me.btn_SDKQ = New DevComponents.DotNetBar.ButtonX
        Me.btn_BCGL = New DevComponents.DotNetBar.ButtonX
        Me.btn_KQTJ = New DevComponents.DotNetBar.ButtonX
        Me.btn_XYGZWLR = New DevComponents.DotNetBar.ButtonX
        Me.btn_KQGZ = New DevComponents.DotNetBar.ButtonX
        Me.tishi = New System.Windows.Forms.Label
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.btn_SaveConfig = New DevComponents.DotNetBar.ButtonX
        Me.btn_Disconnection = New DevComponents.DotNetBar.ButtonX
        Me.btn_Connection = New DevComponents.DotNetBar.ButtonX
        Me.cbo_Baud = New System.Windows.Forms.ComboBox
        Me.cbo_MachineNumber = New System.Windows.Forms.ComboBox
        Me.cbo_PortNumber = New System.Windows.Forms.ComboBox
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtrlBioComm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(944, 7)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 132
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources._42
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(944, 7)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 131
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox3.Location = New System.Drawing.Point(0, 581)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(976, 10)
        Me.PictureBox3.TabIndex = 130
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(976, 556)
        Me.PictureBox2.TabIndex = 129
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.kaoqingguanli
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(976, 41)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX12.Location = New System.Drawing.Point(742, 402)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(183, 23)
        Me.LabelX12.TabIndex = 150
        Me.LabelX12.Text = "6.查询记录(软件)"
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX11.Location = New System.Drawing.Point(742, 356)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(183, 23)
        Me.LabelX11.TabIndex = 148
        Me.LabelX11.Text = "5.正常考勤(机器操作)"
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX10.Location = New System.Drawing.Point(761, 314)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(183, 23)
        Me.LabelX10.TabIndex = 147
        Me.LabelX10.Text = "B.时间段设置(设置考勤时间段)"
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX9.Location = New System.Drawing.Point(761, 285)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(183, 23)
        Me.LabelX9.TabIndex = 146
        Me.LabelX9.Text = "A.时间点设置(设置上下班时间)"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX8.Location = New System.Drawing.Point(742, 256)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(153, 23)
        Me.LabelX8.TabIndex = 145
        Me.LabelX8.Text = "4.班次管理(软件)"
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX7.Location = New System.Drawing.Point(742, 215)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(153, 23)
        Me.LabelX7.TabIndex = 144
        Me.LabelX7.Text = "3.考勤规则设置(软件)"
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX6.Location = New System.Drawing.Point(742, 168)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(181, 23)
        Me.LabelX6.TabIndex = 143
        Me.LabelX6.Text = "2.新员工指纹录入(机器操作)"
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX5.Location = New System.Drawing.Point(742, 122)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(153, 23)
        Me.LabelX5.TabIndex = 142
        Me.LabelX5.Text = "1.新员工考勤登记(软件)"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX4.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelX4.Location = New System.Drawing.Point(774, 77)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(68, 23)
        Me.LabelX4.TabIndex = 141
        Me.LabelX4.Text = "使用流程"
        '
        'CtrlBioComm
        '
        Me.CtrlBioComm.Enabled = True
        Me.CtrlBioComm.Location = New System.Drawing.Point(494, 46)
        Me.CtrlBioComm.Name = "CtrlBioComm"
        Me.CtrlBioComm.OcxState = CType(resources.GetObject("CtrlBioComm.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CtrlBioComm.Size = New System.Drawing.Size(192, 192)
        Me.CtrlBioComm.TabIndex = 140
        Me.CtrlBioComm.Visible = False
        '
        'btn_CXJL
        '
        Me.btn_CXJL.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_CXJL.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_CXJL.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold)
        Me.btn_CXJL.ForeColor = System.Drawing.Color.Blue
        Me.btn_CXJL.Location = New System.Drawing.Point(381, 359)
        Me.btn_CXJL.Name = "btn_CXJL"
        Me.btn_CXJL.Size = New System.Drawing.Size(326, 87)
        Me.btn_CXJL.TabIndex = 139
        Me.btn_CXJL.Text = "出勤记录"
        '
        'btn_SDKQ
        '
        Me.btn_SDKQ.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_SDKQ.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_SDKQ.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold)
        Me.btn_SDKQ.ForeColor = System.Drawing.Color.Blue
        Me.btn_SDKQ.Location = New System.Drawing.Point(381, 483)
        Me.btn_SDKQ.Name = "btn_SDKQ"
        Me.btn_SDKQ.Size = New System.Drawing.Size(326, 87)
        Me.btn_SDKQ.TabIndex = 138
        Me.btn_SDKQ.Text = "手动考勤"
        Me.btn_SDKQ.Visible = False
        '
        'btn_BCGL
        '
        Me.btn_BCGL.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_BCGL.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_BCGL.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold)
        Me.btn_BCGL.ForeColor = System.Drawing.Color.Blue
        Me.btn_BCGL.Location = New System.Drawing.Point(12, 359)
        Me.btn_BCGL.Name = "btn_BCGL"
        Me.btn_BCGL.Size = New System.Drawing.Size(326, 87)
        Me.btn_BCGL.TabIndex = 137
        Me.btn_BCGL.Text = "班次管理"
        '
        'btn_KQTJ
        '
        Me.btn_KQTJ.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_KQTJ.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_KQTJ.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold)
        Me.btn_KQTJ.ForeColor = System.Drawing.Color.Blue
        Me.btn_KQTJ.Location = New System.Drawing.Point(12, 483)
        Me.btn_KQTJ.Name = "btn_KQTJ"
        Me.btn_KQTJ.Size = New System.Drawing.Size(326, 87)
        Me.btn_KQTJ.TabIndex = 136
        Me.btn_KQTJ.Text = "考勤统计"
        '
        'btn_XYGZWLR
        '
        Me.btn_XYGZWLR.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_XYGZWLR.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_XYGZWLR.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold)
        Me.btn_XYGZWLR.ForeColor = System.Drawing.Color.Blue
        Me.btn_XYGZWLR.Location = New System.Drawing.Point(381, 237)
        Me.btn_XYGZWLR.Name = "btn_XYGZWLR"
        Me.btn_XYGZWLR.Size = New System.Drawing.Size(326, 87)
        Me.btn_XYGZWLR.TabIndex = 135
        Me.btn_XYGZWLR.Text = "新员工考勤登记"
        '
        'btn_KQGZ
        '
        Me.btn_KQGZ.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_KQGZ.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_KQGZ.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold)
        Me.btn_KQGZ.ForeColor = System.Drawing.Color.Blue
        Me.btn_KQGZ.Location = New System.Drawing.Point(12, 237)
        Me.btn_KQGZ.Name = "btn_KQGZ"
        Me.btn_KQGZ.Size = New System.Drawing.Size(326, 87)
        Me.btn_KQGZ.TabIndex = 134
        Me.btn_KQGZ.Text = "考勤规则"
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.tishi.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tishi.Location = New System.Drawing.Point(10, 214)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(457, 14)
        Me.tishi.TabIndex = 270
        Me.tishi.Text = "对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.ButtonX1)
        Me.GroupPanel1.Controls.Add(Me.btn_SaveConfig)
        Me.GroupPanel1.Controls.Add(Me.btn_Disconnection)
        Me.GroupPanel1.Controls.Add(Me.btn_Connection)
        Me.GroupPanel1.Controls.Add(Me.cbo_Baud)
        Me.GroupPanel1.Controls.Add(Me.cbo_MachineNumber)
        Me.GroupPanel1.Controls.Add(Me.cbo_PortNumber)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Location = New System.Drawing.Point(13, 46)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(357, 156)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabIndex = 271
        Me.GroupPanel1.Text = "连接配置"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(235, 104)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(96, 23)
        Me.ButtonX1.TabIndex = 18
        Me.ButtonX1.Text = "加载配置"
        '
        'btn_SaveConfig
        '
        Me.btn_SaveConfig.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_SaveConfig.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_SaveConfig.Location = New System.Drawing.Point(235, 74)
        Me.btn_SaveConfig.Name = "btn_SaveConfig"
        Me.btn_SaveConfig.Size = New System.Drawing.Size(96, 23)
        Me.btn_SaveConfig.TabIndex = 9
        Me.btn_SaveConfig.Text = "保存配置"
        '
        'btn_Disconnection
        '
        Me.btn_Disconnection.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Disconnection.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_Disconnection.Location = New System.Drawing.Point(235, 43)
        Me.btn_Disconnection.Name = "btn_Disconnection"
        Me.btn_Disconnection.Size = New System.Drawing.Size(96, 23)
        Me.btn_Disconnection.TabIndex = 8
        Me.btn_Disconnection.Text = "断开连接"
        '
        'btn_Connection
        '
        Me.btn_Connection.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Connection.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_Connection.Location = New System.Drawing.Point(235, 12)
        Me.btn_Connection.Name = "btn_Connection"
        Me.btn_Connection.Size = New System.Drawing.Size(96, 23)
        Me.btn_Connection.TabIndex = 7
        Me.btn_Connection.Text = "连接测试"
        '
        'cbo_Baud
        '
        Me.cbo_Baud.FormattingEnabled = True
        Me.cbo_Baud.Items.AddRange(New Object() {"1200", "4800", "9600", "19200", "38400", "115200"})
        Me.cbo_Baud.Location = New System.Drawing.Point(76, 89)
        Me.cbo_Baud.Name = "cbo_Baud"
        Me.cbo_Baud.Size = New System.Drawing.Size(121, 20)
        Me.cbo_Baud.TabIndex = 6
        Me.cbo_Baud.Text = "19200"
        '
        'cbo_MachineNumber
        '
        Me.cbo_MachineNumber.FormattingEnabled = True
        Me.cbo_MachineNumber.Items.AddRange(New Object() {"1", "2"})
        Me.cbo_MachineNumber.Location = New System.Drawing.Point(76, 54)
        Me.cbo_MachineNumber.Name = "cbo_MachineNumber"
        Me.cbo_MachineNumber.Size = New System.Drawing.Size(121, 20)
        Me.cbo_MachineNumber.TabIndex = 5
        Me.cbo_MachineNumber.Text = "1"
        '
        'cbo_PortNumber
        '
        Me.cbo_PortNumber.FormattingEnabled = True
        Me.cbo_PortNumber.Location = New System.Drawing.Point(76, 20)
        Me.cbo_PortNumber.Name = "cbo_PortNumber"
        Me.cbo_PortNumber.Size = New System.Drawing.Size(121, 20)
        Me.cbo_PortNumber.TabIndex = 4
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Location = New System.Drawing.Point(13, 89)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(57, 23)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "波特率："
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Location = New System.Drawing.Point(13, 54)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(57, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "机器号："
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Location = New System.Drawing.Point(13, 20)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(57, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "串口号："
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX15.ForeColor = System.Drawing.Color.Red
        Me.LabelX15.Location = New System.Drawing.Point(381, 141)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(283, 23)
        Me.LabelX15.TabIndex = 272
        Me.LabelX15.Text = "如果没有保存配置，请配置好后保存配置"
        '
        'LabelX14
        '
        Me.LabelX14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX14.ForeColor = System.Drawing.Color.Red
        Me.LabelX14.Location = New System.Drawing.Point(724, 516)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(242, 43)
        Me.LabelX14.TabIndex = 274
        Me.LabelX14.Text = "2、使用时请先测试是否连接成功，测试成" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "功后如果未保存，请先保存后再断开连接；"
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.LabelX13.ForeColor = System.Drawing.Color.Red
        Me.LabelX13.Location = New System.Drawing.Point(724, 451)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(242, 57)
        Me.LabelX13.TabIndex = 273
        Me.LabelX13.Text = "提示:1、联机统计时,如果测试过该硬件，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "则需要断开连接后才可以联机统计。"
        '
        'frmMain1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(976, 591)
        Me.Controls.Add(Me.LabelX14)
        Me.Controls.Add(Me.LabelX13)
        Me.Controls.Add(Me.LabelX15)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.tishi)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.CtrlBioComm)
        Me.Controls.Add(Me.btn_CXJL)
        Me.Controls.Add(Me.btn_SDKQ)
        Me.Controls.Add(Me.btn_BCGL)
        Me.Controls.Add(Me.btn_KQTJ)
        Me.Controls.Add(Me.btn_XYGZWLR)
        Me.Controls.Add(Me.btn_KQGZ)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "考勤管理"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtrlBioComm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CtrlBioComm As Axzkemkeeper.AxCZKEM
    Friend WithEvents btn_CXJL As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_SDKQ As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_BCGL As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_KQTJ As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_XYGZWLR As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_KQGZ As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tishi As System.Windows.Forms.Label
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_SaveConfig As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_Disconnection As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_Connection As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbo_Baud As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_MachineNumber As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_PortNumber As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
End Class
