<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CRM1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CRM1))
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.HUIFANG_DATE = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.renwu = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem7 = New DevComponents.Editors.ComboItem
        Me.ComboItem8 = New DevComponents.Editors.ComboItem
        Me.ComboItem9 = New DevComponents.Editors.ComboItem
        Me.ComboItem13 = New DevComponents.Editors.ComboItem
        Me.ComboItem14 = New DevComponents.Editors.ComboItem
        Me.ComboItem15 = New DevComponents.Editors.ComboItem
        Me.ComboItem16 = New DevComponents.Editors.ComboItem
        Me.ComboItem18 = New DevComponents.Editors.ComboItem
        Me.ComboItem17 = New DevComponents.Editors.ComboItem
        Me.zhuangtai = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ComboItem10 = New DevComponents.Editors.ComboItem
        Me.ComboItem11 = New DevComponents.Editors.ComboItem
        Me.ComboItem12 = New DevComponents.Editors.ComboItem
        Me.jieguo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.COMMENT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TEL1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MEMBER_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.MOBILE_NO1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.renyuan = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.huifang = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ID = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.tishi = New System.Windows.Forms.Label
        CType(Me.HUIFANG_DATE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX2.Location = New System.Drawing.Point(479, 493)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(161, 41)
        Me.ButtonX2.TabIndex = 123
        Me.ButtonX2.Text = "清 除"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX1.Location = New System.Drawing.Point(303, 493)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(161, 41)
        Me.ButtonX1.TabIndex = 122
        Me.ButtonX1.Text = "保 存"
        '
        'HUIFANG_DATE
        '
        '
        '
        '
        Me.HUIFANG_DATE.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.HUIFANG_DATE.ButtonDropDown.Visible = True
        Me.HUIFANG_DATE.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.HUIFANG_DATE.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.HUIFANG_DATE.Location = New System.Drawing.Point(393, 234)
        '
        '
        '
        Me.HUIFANG_DATE.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.HUIFANG_DATE.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.HUIFANG_DATE.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.HUIFANG_DATE.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.HUIFANG_DATE.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.HUIFANG_DATE.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.HUIFANG_DATE.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.HUIFANG_DATE.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.HUIFANG_DATE.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.HUIFANG_DATE.MonthCalendar.TodayButtonVisible = True
        Me.HUIFANG_DATE.Name = "HUIFANG_DATE"
        Me.HUIFANG_DATE.Size = New System.Drawing.Size(189, 21)
        Me.HUIFANG_DATE.TabIndex = 121
        '
        'renwu
        '
        Me.renwu.DisplayMember = "Text"
        Me.renwu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.renwu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.renwu.FormattingEnabled = True
        Me.renwu.ItemHeight = 15
        Me.renwu.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8, Me.ComboItem9, Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16, Me.ComboItem18, Me.ComboItem17})
        Me.renwu.Location = New System.Drawing.Point(134, 235)
        Me.renwu.Name = "renwu"
        Me.renwu.Size = New System.Drawing.Size(143, 21)
        Me.renwu.TabIndex = 116
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "<空>"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "咨询"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "通知"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "回访"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "调查"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "关怀"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "提醒"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "销售"
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "其它"
        '
        'zhuangtai
        '
        Me.zhuangtai.DisplayMember = "Text"
        Me.zhuangtai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.zhuangtai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.zhuangtai.FormattingEnabled = True
        Me.zhuangtai.ItemHeight = 15
        Me.zhuangtai.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem10, Me.ComboItem11, Me.ComboItem12})
        Me.zhuangtai.Location = New System.Drawing.Point(622, 390)
        Me.zhuangtai.Name = "zhuangtai"
        Me.zhuangtai.Size = New System.Drawing.Size(159, 21)
        Me.zhuangtai.TabIndex = 115
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "<空>"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "进行中"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "完成"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "成功"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "失败"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "其它"
        '
        'jieguo
        '
        '
        '
        '
        Me.jieguo.Border.Class = "TextBoxBorder"
        Me.jieguo.Location = New System.Drawing.Point(134, 386)
        Me.jieguo.Multiline = True
        Me.jieguo.Name = "jieguo"
        Me.jieguo.Size = New System.Drawing.Size(330, 57)
        Me.jieguo.TabIndex = 120
        '
        'COMMENT
        '
        '
        '
        '
        Me.COMMENT.Border.Class = "TextBoxBorder"
        Me.COMMENT.Location = New System.Drawing.Point(135, 268)
        Me.COMMENT.Multiline = True
        Me.COMMENT.Name = "COMMENT"
        Me.COMMENT.Size = New System.Drawing.Size(722, 107)
        Me.COMMENT.TabIndex = 119
        '
        'TextBoxX4
        '
        '
        '
        '
        Me.TextBoxX4.Border.Class = "TextBoxBorder"
        Me.TextBoxX4.Enabled = False
        Me.TextBoxX4.Location = New System.Drawing.Point(622, 419)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(159, 21)
        Me.TextBoxX4.TabIndex = 118
        '
        'TEL1
        '
        '
        '
        '
        Me.TEL1.Border.Class = "TextBoxBorder"
        Me.TEL1.Enabled = False
        Me.TEL1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TEL1.Location = New System.Drawing.Point(135, 139)
        Me.TEL1.MaxLength = 100
        Me.TEL1.Name = "TEL1"
        Me.TEL1.Size = New System.Drawing.Size(154, 21)
        Me.TEL1.TabIndex = 117
        '
        'MEMBER_NAME
        '
        '
        '
        '
        Me.MEMBER_NAME.Border.Class = "TextBoxBorder"
        Me.MEMBER_NAME.Enabled = False
        Me.MEMBER_NAME.Location = New System.Drawing.Point(135, 112)
        Me.MEMBER_NAME.MaxLength = 30
        Me.MEMBER_NAME.Name = "MEMBER_NAME"
        Me.MEMBER_NAME.Size = New System.Drawing.Size(154, 21)
        Me.MEMBER_NAME.TabIndex = 114
        '
        'MEMBER_NO
        '
        '
        '
        '
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.Enabled = False
        Me.MEMBER_NO.Location = New System.Drawing.Point(135, 84)
        Me.MEMBER_NO.MaxLength = 50
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.Size = New System.Drawing.Size(154, 21)
        Me.MEMBER_NO.TabIndex = 113
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.ButtonX4)
        Me.GroupPanel1.Controls.Add(Me.ButtonX5)
        Me.GroupPanel1.Controls.Add(Me.ButtonX3)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX5)
        Me.GroupPanel1.Controls.Add(Me.Label15)
        Me.GroupPanel1.Controls.Add(Me.Label9)
        Me.GroupPanel1.Controls.Add(Me.MOBILE_NO1)
        Me.GroupPanel1.Controls.Add(Me.Label11)
        Me.GroupPanel1.Controls.Add(Me.Label4)
        Me.GroupPanel1.Controls.Add(Me.Label8)
        Me.GroupPanel1.Location = New System.Drawing.Point(12, 51)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(915, 121)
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
        Me.GroupPanel1.TabIndex = 124
        Me.GroupPanel1.Text = "会员基本资料"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX4.Location = New System.Drawing.Point(275, 12)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(66, 21)
        Me.ButtonX4.TabIndex = 82
        Me.ButtonX4.Text = "选择"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX5.Location = New System.Drawing.Point(752, 55)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(89, 30)
        Me.ButtonX5.TabIndex = 84
        Me.ButtonX5.Text = "所有回访记录"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX3.Location = New System.Drawing.Point(752, 13)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(89, 30)
        Me.ButtonX3.TabIndex = 83
        Me.ButtonX3.Text = "会员详细资料"
        '
        'TextBoxX5
        '
        '
        '
        '
        Me.TextBoxX5.Border.Class = "TextBoxBorder"
        Me.TextBoxX5.Enabled = False
        Me.TextBoxX5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX5.Location = New System.Drawing.Point(515, 15)
        Me.TextBoxX5.MaxLength = 20
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.Size = New System.Drawing.Size(158, 21)
        Me.TextBoxX5.TabIndex = 69
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(440, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "手机号码："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(464, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "性别："
        '
        'MOBILE_NO1
        '
        '
        '
        '
        Me.MOBILE_NO1.Border.Class = "TextBoxBorder"
        Me.MOBILE_NO1.Enabled = False
        Me.MOBILE_NO1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MOBILE_NO1.Location = New System.Drawing.Point(515, 42)
        Me.MOBILE_NO1.MaxLength = 20
        Me.MOBILE_NO1.Name = "MOBILE_NO1"
        Me.MOBILE_NO1.Size = New System.Drawing.Size(159, 21)
        Me.MOBILE_NO1.TabIndex = 69
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(44, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "会员卡号："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(44, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "固定电话："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(44, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "会员姓名："
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.Label1)
        Me.GroupPanel2.Controls.Add(Me.renyuan)
        Me.GroupPanel2.Controls.Add(Me.huifang)
        Me.GroupPanel2.Controls.Add(Me.Label18)
        Me.GroupPanel2.Controls.Add(Me.Label17)
        Me.GroupPanel2.Controls.Add(Me.Label16)
        Me.GroupPanel2.Controls.Add(Me.Label14)
        Me.GroupPanel2.Controls.Add(Me.Label13)
        Me.GroupPanel2.Controls.Add(Me.Label12)
        Me.GroupPanel2.Controls.Add(Me.Label6)
        Me.GroupPanel2.Location = New System.Drawing.Point(12, 180)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(914, 298)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.TabIndex = 125
        Me.GroupPanel2.Text = "回访登记"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(613, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "回访人员："
        '
        'renyuan
        '
        Me.renyuan.DisplayMember = "Text"
        Me.renyuan.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.renyuan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.renyuan.FormattingEnabled = True
        Me.renyuan.ItemHeight = 15
        Me.renyuan.Items.AddRange(New Object() {Me.ComboItem4, Me.ComboItem5, Me.ComboItem6})
        Me.renyuan.Location = New System.Drawing.Point(684, 38)
        Me.renyuan.Name = "renyuan"
        Me.renyuan.Size = New System.Drawing.Size(159, 21)
        Me.renyuan.TabIndex = 61
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "男"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "女"
        '
        'huifang
        '
        '
        '
        '
        Me.huifang.Border.Class = "TextBoxBorder"
        Me.huifang.Location = New System.Drawing.Point(120, 6)
        Me.huifang.MaxLength = 50
        Me.huifang.Name = "huifang"
        Me.huifang.Size = New System.Drawing.Size(722, 21)
        Me.huifang.TabIndex = 56
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(548, 228)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "操作员："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(536, 199)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "回访状态："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(307, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "回访时间："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(44, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "回访结果："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(68, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "详细："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(44, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "任务类型："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(69, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "标题："
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(907, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 112
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources._42
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(907, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 111
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox3.Location = New System.Drawing.Point(0, 536)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(940, 10)
        Me.PictureBox3.TabIndex = 110
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 34)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(940, 505)
        Me.PictureBox2.TabIndex = 109
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.kehufuifang
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(940, 41)
        Me.PictureBox1.TabIndex = 108
        Me.PictureBox1.TabStop = False
        '
        'ID
        '
        '
        '
        '
        Me.ID.Border.Class = "TextBoxBorder"
        Me.ID.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ID.Location = New System.Drawing.Point(12, 508)
        Me.ID.MaxLength = 20
        Me.ID.Name = "ID"
        Me.ID.Size = New System.Drawing.Size(42, 21)
        Me.ID.TabIndex = 126
        Me.ID.Visible = False
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.tishi.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tishi.Location = New System.Drawing.Point(218, 36)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(457, 14)
        Me.tishi.TabIndex = 265
        Me.tishi.Text = "对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！"
        '
        'CRM1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 546)
        Me.Controls.Add(Me.TEL1)
        Me.Controls.Add(Me.MEMBER_NAME)
        Me.Controls.Add(Me.MEMBER_NO)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.tishi)
        Me.Controls.Add(Me.ID)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.HUIFANG_DATE)
        Me.Controls.Add(Me.renwu)
        Me.Controls.Add(Me.zhuangtai)
        Me.Controls.Add(Me.jieguo)
        Me.Controls.Add(Me.COMMENT)
        Me.Controls.Add(Me.TextBoxX4)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CRM1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "客户回访"
        CType(Me.HUIFANG_DATE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents HUIFANG_DATE As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents renwu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents zhuangtai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents jieguo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents COMMENT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TEL1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MOBILE_NO1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents renyuan As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents huifang As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents tishi As System.Windows.Forms.Label
End Class
