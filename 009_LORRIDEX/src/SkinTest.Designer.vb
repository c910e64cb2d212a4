Imports DevComponents.DotNetBar.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SkinTest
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.zongjie = New System.Windows.Forms.TextBox()
        Me.VALIDITY_DATE = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SHOPPING_GUIDE_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MEMBER_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TEL1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MOBILE_NO1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.cheshilr = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListViewEx3 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.baocun = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.shanchu = New DevComponents.DotNetBar.ButtonX()
        Me.tianjia = New DevComponents.DotNetBar.ButtonX()
        Me.tishi = New System.Windows.Forms.Label()
        Me.PanelEx6.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.VALIDITY_DATE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(28, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(210, 14)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "当前操作：会员管理>皮肤测试"
        '
        'PanelEx6
        '
        Me.PanelEx6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.Controls.Add(Me.tishi)
        Me.PanelEx6.Controls.Add(Me.Label3)
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1020, 30)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 20
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.Label2)
        Me.GroupPanel1.Controls.Add(Me.zongjie)
        Me.GroupPanel1.Controls.Add(Me.VALIDITY_DATE)
        Me.GroupPanel1.Controls.Add(Me.Label26)
        Me.GroupPanel1.Controls.Add(Me.Label12)
        Me.GroupPanel1.Controls.Add(Me.SHOPPING_GUIDE_ID)
        Me.GroupPanel1.Controls.Add(Me.Label5)
        Me.GroupPanel1.Controls.Add(Me.ButtonX1)
        Me.GroupPanel1.Controls.Add(Me.MEMBER_NO)
        Me.GroupPanel1.Controls.Add(Me.Label4)
        Me.GroupPanel1.Controls.Add(Me.MEMBER_NAME)
        Me.GroupPanel1.Controls.Add(Me.ButtonX5)
        Me.GroupPanel1.Controls.Add(Me.ButtonX3)
        Me.GroupPanel1.Controls.Add(Me.ButtonX4)
        Me.GroupPanel1.Controls.Add(Me.Label14)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX5)
        Me.GroupPanel1.Controls.Add(Me.TEL1)
        Me.GroupPanel1.Controls.Add(Me.Label1)
        Me.GroupPanel1.Controls.Add(Me.Label15)
        Me.GroupPanel1.Controls.Add(Me.Label9)
        Me.GroupPanel1.Controls.Add(Me.MOBILE_NO1)
        Me.GroupPanel1.Controls.Add(Me.Label8)
        Me.GroupPanel1.Location = New System.Drawing.Point(21, 35)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(975, 137)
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
        Me.GroupPanel1.TabIndex = 90
        Me.GroupPanel1.Text = "会员基本资料"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(14, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(377, 12)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "测试内容时打勾;清除/册除内容只针对当前窗口,不对已保存内容清除!"
        '
        'zongjie
        '
        Me.zongjie.Location = New System.Drawing.Point(404, 58)
        Me.zongjie.Multiline = True
        Me.zongjie.Name = "zongjie"
        Me.zongjie.Size = New System.Drawing.Size(426, 52)
        Me.zongjie.TabIndex = 101
        '
        'VALIDITY_DATE
        '
        Me.VALIDITY_DATE.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.VALIDITY_DATE.ButtonDropDown.Visible = True
        Me.VALIDITY_DATE.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.VALIDITY_DATE.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.VALIDITY_DATE.Location = New System.Drawing.Point(644, 32)
        '
        '
        '
        Me.VALIDITY_DATE.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.VALIDITY_DATE.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.VALIDITY_DATE.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.VALIDITY_DATE.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.VALIDITY_DATE.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.VALIDITY_DATE.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.VALIDITY_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.VALIDITY_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.VALIDITY_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.VALIDITY_DATE.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.VALIDITY_DATE.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.VALIDITY_DATE.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.VALIDITY_DATE.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.VALIDITY_DATE.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.VALIDITY_DATE.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.VALIDITY_DATE.MonthCalendar.TodayButtonVisible = True
        Me.VALIDITY_DATE.Name = "VALIDITY_DATE"
        Me.VALIDITY_DATE.Size = New System.Drawing.Size(186, 21)
        Me.VALIDITY_DATE.TabIndex = 98
        Me.VALIDITY_DATE.Value = New Date(2012, 3, 5, 13, 43, 0, 0)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(584, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 12)
        Me.Label26.TabIndex = 97
        Me.Label26.Text = "测试日期："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(14, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(383, 12)
        Me.Label12.TabIndex = 96
        Me.Label12.Text = "提示：每一个测试分类选择完成后请及时保存；并且填写测试结果;选择"
        '
        'SHOPPING_GUIDE_ID
        '
        Me.SHOPPING_GUIDE_ID.DisplayMember = "Text"
        Me.SHOPPING_GUIDE_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SHOPPING_GUIDE_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SHOPPING_GUIDE_ID.FormattingEnabled = True
        Me.SHOPPING_GUIDE_ID.ItemHeight = 15
        Me.SHOPPING_GUIDE_ID.Location = New System.Drawing.Point(644, 7)
        Me.SHOPPING_GUIDE_ID.Name = "SHOPPING_GUIDE_ID"
        Me.SHOPPING_GUIDE_ID.Size = New System.Drawing.Size(186, 21)
        Me.SHOPPING_GUIDE_ID.TabIndex = 92
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(584, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 93
        Me.Label5.Text = "测试人员："
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(849, 37)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(98, 30)
        Me.ButtonX1.TabIndex = 93
        Me.ButtonX1.Text = "所有测试结果"
        '
        'MEMBER_NO
        '
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.Enabled = False
        Me.MEMBER_NO.Location = New System.Drawing.Point(85, 5)
        Me.MEMBER_NO.MaxLength = 50
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.Size = New System.Drawing.Size(154, 21)
        Me.MEMBER_NO.TabIndex = 92
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(17, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 91
        Me.Label4.Text = "会员卡号："
        '
        'MEMBER_NAME
        '
        Me.MEMBER_NAME.Border.Class = "TextBoxBorder"
        Me.MEMBER_NAME.Enabled = False
        Me.MEMBER_NAME.Location = New System.Drawing.Point(85, 30)
        Me.MEMBER_NAME.MaxLength = 30
        Me.MEMBER_NAME.Name = "MEMBER_NAME"
        Me.MEMBER_NAME.Size = New System.Drawing.Size(154, 21)
        Me.MEMBER_NAME.TabIndex = 87
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Location = New System.Drawing.Point(849, 72)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(98, 30)
        Me.ButtonX5.TabIndex = 84
        Me.ButtonX5.Text = "所有回访记录"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(849, 2)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(98, 30)
        Me.ButtonX3.TabIndex = 83
        Me.ButtonX3.Text = "会员详细资料"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(240, 5)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(66, 21)
        Me.ButtonX4.TabIndex = 82
        Me.ButtonX4.Text = "选择"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(17, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 86
        Me.Label14.Text = "固定电话："
        '
        'TextBoxX5
        '
        Me.TextBoxX5.Border.Class = "TextBoxBorder"
        Me.TextBoxX5.Enabled = False
        Me.TextBoxX5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX5.Location = New System.Drawing.Point(404, 7)
        Me.TextBoxX5.MaxLength = 20
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.Size = New System.Drawing.Size(146, 21)
        Me.TextBoxX5.TabIndex = 69
        '
        'TEL1
        '
        Me.TEL1.Border.Class = "TextBoxBorder"
        Me.TEL1.Enabled = False
        Me.TEL1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TEL1.Location = New System.Drawing.Point(85, 55)
        Me.TEL1.MaxLength = 100
        Me.TEL1.Name = "TEL1"
        Me.TEL1.Size = New System.Drawing.Size(154, 21)
        Me.TEL1.TabIndex = 88
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(312, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "填写测试总结："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(336, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "手机号码："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(360, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "性别："
        '
        'MOBILE_NO1
        '
        Me.MOBILE_NO1.Border.Class = "TextBoxBorder"
        Me.MOBILE_NO1.Enabled = False
        Me.MOBILE_NO1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MOBILE_NO1.Location = New System.Drawing.Point(404, 32)
        Me.MOBILE_NO1.MaxLength = 20
        Me.MOBILE_NO1.Name = "MOBILE_NO1"
        Me.MOBILE_NO1.Size = New System.Drawing.Size(146, 21)
        Me.MOBILE_NO1.TabIndex = 69
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(17, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "会员姓名："
        '
        'ID
        '
        Me.ID.Border.Class = "TextBoxBorder"
        Me.ID.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ID.Location = New System.Drawing.Point(599, 595)
        Me.ID.MaxLength = 20
        Me.ID.Name = "ID"
        Me.ID.Size = New System.Drawing.Size(154, 21)
        Me.ID.TabIndex = 69
        Me.ID.Visible = False
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.ButtonX8)
        Me.GroupPanel2.Controls.Add(Me.cheshilr)
        Me.GroupPanel2.Controls.Add(Me.GroupBox2)
        Me.GroupPanel2.Controls.Add(Me.GroupBox3)
        Me.GroupPanel2.Controls.Add(Me.GroupBox1)
        Me.GroupPanel2.Controls.Add(Me.baocun)
        Me.GroupPanel2.Controls.Add(Me.ButtonX7)
        Me.GroupPanel2.Controls.Add(Me.ButtonX6)
        Me.GroupPanel2.Controls.Add(Me.shanchu)
        Me.GroupPanel2.Controls.Add(Me.tianjia)
        Me.GroupPanel2.Location = New System.Drawing.Point(21, 176)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(975, 416)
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
        Me.GroupPanel2.TabIndex = 91
        Me.GroupPanel2.Text = "测试内容选择"
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Location = New System.Drawing.Point(199, 155)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(59, 32)
        Me.ButtonX8.TabIndex = 102
        Me.ButtonX8.Text = "全 选"
        '
        'cheshilr
        '
        Me.cheshilr.FormattingEnabled = True
        Me.cheshilr.Location = New System.Drawing.Point(271, 30)
        Me.cheshilr.Name = "cheshilr"
        Me.cheshilr.Size = New System.Drawing.Size(217, 340)
        Me.cheshilr.TabIndex = 90
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListViewEx3)
        Me.GroupBox2.Location = New System.Drawing.Point(575, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(318, 376)
        Me.GroupBox2.TabIndex = 100
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "所选测试结果"
        '
        'ListViewEx3
        '
        Me.ListViewEx3.Border.Class = "ListViewBorder"
        Me.ListViewEx3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader9, Me.ColumnHeader1})
        Me.ListViewEx3.FullRowSelect = True
        Me.ListViewEx3.GridLines = True
        Me.ListViewEx3.Location = New System.Drawing.Point(6, 20)
        Me.ListViewEx3.Name = "ListViewEx3"
        Me.ListViewEx3.Size = New System.Drawing.Size(306, 347)
        Me.ListViewEx3.TabIndex = 24
        Me.ListViewEx3.UseCompatibleStateImageBehavior = False
        Me.ListViewEx3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "测试分类"
        Me.ColumnHeader9.Width = 110
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "测试内容"
        Me.ColumnHeader1.Width = 170
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ListViewEx1)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(186, 376)
        Me.GroupBox3.TabIndex = 100
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "分类"
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(6, 21)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(174, 345)
        Me.ListViewEx1.TabIndex = 102
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "测试分类"
        Me.ColumnHeader2.Width = 149
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(264, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 372)
        Me.GroupBox1.TabIndex = 100
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "测试内容"
        '
        'baocun
        '
        Me.baocun.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.baocun.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.baocun.Location = New System.Drawing.Point(899, 148)
        Me.baocun.Name = "baocun"
        Me.baocun.Size = New System.Drawing.Size(63, 33)
        Me.baocun.TabIndex = 97
        Me.baocun.Text = "全部保存"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Location = New System.Drawing.Point(199, 203)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(59, 32)
        Me.ButtonX7.TabIndex = 95
        Me.ButtonX7.Text = "取消全选"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Location = New System.Drawing.Point(899, 193)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(63, 33)
        Me.ButtonX6.TabIndex = 94
        Me.ButtonX6.Text = "清除全部"
        '
        'shanchu
        '
        Me.shanchu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.shanchu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.shanchu.Location = New System.Drawing.Point(499, 203)
        Me.shanchu.Name = "shanchu"
        Me.shanchu.Size = New System.Drawing.Size(71, 32)
        Me.shanchu.TabIndex = 93
        Me.shanchu.Text = "删除结果"
        '
        'tianjia
        '
        Me.tianjia.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.tianjia.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.tianjia.Location = New System.Drawing.Point(499, 155)
        Me.tianjia.Name = "tianjia"
        Me.tianjia.Size = New System.Drawing.Size(71, 32)
        Me.tianjia.TabIndex = 92
        Me.tianjia.Text = "添加到结果"
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.Red
        Me.tishi.Location = New System.Drawing.Point(425, 7)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(586, 16)
        Me.tishi.TabIndex = 244
        Me.tishi.Text = "对不起！该功能只针对付费用户，您是免费版用户不能对皮肤测试进行操作！"
        '
        'SkinTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.ID)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.PanelEx6)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Name = "SkinTest"
        Me.Size = New System.Drawing.Size(1020, 620)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.VALIDITY_DATE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MOBILE_NO1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MEMBER_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TEL1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cheshilr As System.Windows.Forms.CheckedListBox
    Friend WithEvents shanchu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tianjia As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents baocun As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ListViewEx3 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SHOPPING_GUIDE_ID As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents VALIDITY_DATE As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents zongjie As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tishi As System.Windows.Forms.Label

End Class
