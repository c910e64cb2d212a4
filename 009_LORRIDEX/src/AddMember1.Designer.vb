<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddMember1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddMember1))
        Me.Owe_Money = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.BIRTHDAY_YEAR = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.VALIDITY_DATE = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.CheckPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.IDENTITY_TYPE = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.SEX = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.MEMBER_GRADE_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.COMPANY = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MOBILE_NO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.QQ = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.IDENTITY_NO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.RMEMBER_PASSWORD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CUSTOM_C4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CUSTOM_C2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.COMMENT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CUSTOM_C3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CUSTOM_C1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ADDRESS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.EMAIL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TEL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MEMBER_PASSWORD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MEMBER_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LEAVING_DEAL_TIMES = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BONUS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BALANCE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Msg = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.yingli_1 = New System.Windows.Forms.RadioButton()
        Me.yangli_1 = New System.Windows.Forms.RadioButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBoxEx2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem23 = New DevComponents.Editors.ComboItem()
        Me.ComboItem24 = New DevComponents.Editors.ComboItem()
        Me.ComboItem25 = New DevComponents.Editors.ComboItem()
        Me.ComboItem26 = New DevComponents.Editors.ComboItem()
        Me.ComboItem27 = New DevComponents.Editors.ComboItem()
        Me.ComboItem28 = New DevComponents.Editors.ComboItem()
        Me.ComboItem29 = New DevComponents.Editors.ComboItem()
        Me.ComboItem30 = New DevComponents.Editors.ComboItem()
        Me.ComboItem31 = New DevComponents.Editors.ComboItem()
        Me.ComboItem32 = New DevComponents.Editors.ComboItem()
        Me.ComboItem33 = New DevComponents.Editors.ComboItem()
        Me.ComboItem34 = New DevComponents.Editors.ComboItem()
        Me.ComboItem35 = New DevComponents.Editors.ComboItem()
        Me.ComboItem36 = New DevComponents.Editors.ComboItem()
        Me.ComboItem37 = New DevComponents.Editors.ComboItem()
        Me.ComboItem38 = New DevComponents.Editors.ComboItem()
        Me.ComboItem39 = New DevComponents.Editors.ComboItem()
        Me.ComboItem40 = New DevComponents.Editors.ComboItem()
        Me.ComboItem41 = New DevComponents.Editors.ComboItem()
        Me.ComboItem42 = New DevComponents.Editors.ComboItem()
        Me.ComboItem43 = New DevComponents.Editors.ComboItem()
        Me.ComboItem44 = New DevComponents.Editors.ComboItem()
        Me.ComboItem45 = New DevComponents.Editors.ComboItem()
        Me.ComboItem46 = New DevComponents.Editors.ComboItem()
        Me.ComboItem47 = New DevComponents.Editors.ComboItem()
        Me.ComboItem48 = New DevComponents.Editors.ComboItem()
        Me.ComboItem49 = New DevComponents.Editors.ComboItem()
        Me.ComboItem50 = New DevComponents.Editors.ComboItem()
        Me.ComboItem51 = New DevComponents.Editors.ComboItem()
        Me.ComboItem52 = New DevComponents.Editors.ComboItem()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.ComboItem15 = New DevComponents.Editors.ComboItem()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.ComboItem17 = New DevComponents.Editors.ComboItem()
        Me.ComboItem18 = New DevComponents.Editors.ComboItem()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.ComboItem21 = New DevComponents.Editors.ComboItem()
        Me.ComboItem22 = New DevComponents.Editors.ComboItem()
        Me.Label30 = New System.Windows.Forms.Label()
        CType(Me.BIRTHDAY_YEAR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VALIDITY_DATE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Owe_Money
        '
        Me.Owe_Money.Border.Class = "TextBoxBorder"
        Me.Owe_Money.Location = New System.Drawing.Point(555, 51)
        Me.Owe_Money.Name = "Owe_Money"
        Me.Owe_Money.ReadOnly = True
        Me.Owe_Money.Size = New System.Drawing.Size(119, 21)
        Me.Owe_Money.TabIndex = 23
        Me.Owe_Money.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(455, 53)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(89, 12)
        Me.Label29.TabIndex = 140
        Me.Label29.Text = "会员欠款金额："
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(493, 512)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(161, 41)
        Me.ButtonX2.TabIndex = 22
        Me.ButtonX2.Text = "批量导入会员"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(317, 512)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(161, 41)
        Me.ButtonX1.TabIndex = 21
        Me.ButtonX1.Text = "保存"
        '
        'BIRTHDAY_YEAR
        '
        '
        '
        '
        Me.BIRTHDAY_YEAR.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.BIRTHDAY_YEAR.ButtonDropDown.Visible = True
        Me.BIRTHDAY_YEAR.Location = New System.Drawing.Point(143, 306)
        '
        '
        '
        Me.BIRTHDAY_YEAR.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.BIRTHDAY_YEAR.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.BIRTHDAY_YEAR.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.BIRTHDAY_YEAR.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.BIRTHDAY_YEAR.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.BIRTHDAY_YEAR.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.BIRTHDAY_YEAR.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.BIRTHDAY_YEAR.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.BIRTHDAY_YEAR.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.BIRTHDAY_YEAR.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.BIRTHDAY_YEAR.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.BIRTHDAY_YEAR.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.BIRTHDAY_YEAR.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.BIRTHDAY_YEAR.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.BIRTHDAY_YEAR.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.BIRTHDAY_YEAR.MonthCalendar.TodayButtonVisible = True
        Me.BIRTHDAY_YEAR.Name = "BIRTHDAY_YEAR"
        Me.BIRTHDAY_YEAR.Size = New System.Drawing.Size(118, 21)
        Me.BIRTHDAY_YEAR.TabIndex = 12
        '
        'VALIDITY_DATE
        '
        '
        '
        '
        Me.VALIDITY_DATE.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.VALIDITY_DATE.ButtonDropDown.Visible = True
        Me.VALIDITY_DATE.Location = New System.Drawing.Point(555, 335)
        '
        '
        '
        Me.VALIDITY_DATE.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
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
        Me.VALIDITY_DATE.Size = New System.Drawing.Size(121, 21)
        Me.VALIDITY_DATE.TabIndex = 15
        '
        'CheckPrint
        '
        Me.CheckPrint.BackColor = System.Drawing.Color.Transparent
        Me.CheckPrint.Location = New System.Drawing.Point(142, 486)
        Me.CheckPrint.Name = "CheckPrint"
        Me.CheckPrint.Size = New System.Drawing.Size(161, 23)
        Me.CheckPrint.TabIndex = 21
        Me.CheckPrint.Text = "会员成功后打印小票"
        '
        'IDENTITY_TYPE
        '
        Me.IDENTITY_TYPE.DisplayMember = "Text"
        Me.IDENTITY_TYPE.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.IDENTITY_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.IDENTITY_TYPE.FormattingEnabled = True
        Me.IDENTITY_TYPE.ItemHeight = 15
        Me.IDENTITY_TYPE.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4, Me.ComboItem5, Me.ComboItem6, Me.ComboItem7})
        Me.IDENTITY_TYPE.Location = New System.Drawing.Point(142, 199)
        Me.IDENTITY_TYPE.Name = "IDENTITY_TYPE"
        Me.IDENTITY_TYPE.Size = New System.Drawing.Size(121, 21)
        Me.IDENTITY_TYPE.TabIndex = 6
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "身份证"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "工作证"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "户口本"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "驾驶证"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "军官证"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "护照"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "其他"
        '
        'SEX
        '
        Me.SEX.DisplayMember = "Text"
        Me.SEX.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SEX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SEX.FormattingEnabled = True
        Me.SEX.ItemHeight = 15
        Me.SEX.Items.AddRange(New Object() {Me.ComboItem8, Me.ComboItem9, Me.ComboItem10})
        Me.SEX.Location = New System.Drawing.Point(555, 141)
        Me.SEX.Name = "SEX"
        Me.SEX.Size = New System.Drawing.Size(121, 21)
        Me.SEX.TabIndex = 3
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "男"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "女"
        '
        'MEMBER_GRADE_ID
        '
        Me.MEMBER_GRADE_ID.DisplayMember = "Text"
        Me.MEMBER_GRADE_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.MEMBER_GRADE_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MEMBER_GRADE_ID.FormattingEnabled = True
        Me.MEMBER_GRADE_ID.ItemHeight = 15
        Me.MEMBER_GRADE_ID.Location = New System.Drawing.Point(142, 79)
        Me.MEMBER_GRADE_ID.Name = "MEMBER_GRADE_ID"
        Me.MEMBER_GRADE_ID.Size = New System.Drawing.Size(121, 21)
        Me.MEMBER_GRADE_ID.TabIndex = 1
        '
        'COMPANY
        '
        Me.COMPANY.Border.Class = "TextBoxBorder"
        Me.COMPANY.Location = New System.Drawing.Point(554, 306)
        Me.COMPANY.MaxLength = 100
        Me.COMPANY.Name = "COMPANY"
        Me.COMPANY.Size = New System.Drawing.Size(317, 21)
        Me.COMPANY.TabIndex = 13
        '
        'MOBILE_NO
        '
        Me.MOBILE_NO.Border.Class = "TextBoxBorder"
        Me.MOBILE_NO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MOBILE_NO.Location = New System.Drawing.Point(554, 230)
        Me.MOBILE_NO.MaxLength = 20
        Me.MOBILE_NO.Name = "MOBILE_NO"
        Me.MOBILE_NO.Size = New System.Drawing.Size(122, 21)
        Me.MOBILE_NO.TabIndex = 9
        '
        'QQ
        '
        Me.QQ.Border.Class = "TextBoxBorder"
        Me.QQ.Location = New System.Drawing.Point(554, 258)
        Me.QQ.MaxLength = 20
        Me.QQ.Name = "QQ"
        Me.QQ.Size = New System.Drawing.Size(317, 21)
        Me.QQ.TabIndex = 11
        '
        'IDENTITY_NO
        '
        Me.IDENTITY_NO.Border.Class = "TextBoxBorder"
        Me.IDENTITY_NO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.IDENTITY_NO.Location = New System.Drawing.Point(554, 200)
        Me.IDENTITY_NO.MaxLength = 50
        Me.IDENTITY_NO.Name = "IDENTITY_NO"
        Me.IDENTITY_NO.Size = New System.Drawing.Size(317, 21)
        Me.IDENTITY_NO.TabIndex = 7
        '
        'RMEMBER_PASSWORD
        '
        Me.RMEMBER_PASSWORD.Border.Class = "TextBoxBorder"
        Me.RMEMBER_PASSWORD.Location = New System.Drawing.Point(554, 170)
        Me.RMEMBER_PASSWORD.MaxLength = 30
        Me.RMEMBER_PASSWORD.Name = "RMEMBER_PASSWORD"
        Me.RMEMBER_PASSWORD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RMEMBER_PASSWORD.Size = New System.Drawing.Size(317, 21)
        Me.RMEMBER_PASSWORD.TabIndex = 5
        '
        'CUSTOM_C4
        '
        Me.CUSTOM_C4.Border.Class = "TextBoxBorder"
        Me.CUSTOM_C4.Location = New System.Drawing.Point(555, 396)
        Me.CUSTOM_C4.Name = "CUSTOM_C4"
        Me.CUSTOM_C4.Size = New System.Drawing.Size(317, 21)
        Me.CUSTOM_C4.TabIndex = 19
        '
        'CUSTOM_C2
        '
        Me.CUSTOM_C2.Border.Class = "TextBoxBorder"
        Me.CUSTOM_C2.Location = New System.Drawing.Point(554, 364)
        Me.CUSTOM_C2.Name = "CUSTOM_C2"
        Me.CUSTOM_C2.Size = New System.Drawing.Size(317, 21)
        Me.CUSTOM_C2.TabIndex = 17
        '
        'COMMENT
        '
        Me.COMMENT.Border.Class = "TextBoxBorder"
        Me.COMMENT.Location = New System.Drawing.Point(142, 428)
        Me.COMMENT.Multiline = True
        Me.COMMENT.Name = "COMMENT"
        Me.COMMENT.Size = New System.Drawing.Size(730, 48)
        Me.COMMENT.TabIndex = 20
        '
        'CUSTOM_C3
        '
        Me.CUSTOM_C3.Border.Class = "TextBoxBorder"
        Me.CUSTOM_C3.Location = New System.Drawing.Point(142, 398)
        Me.CUSTOM_C3.Name = "CUSTOM_C3"
        Me.CUSTOM_C3.Size = New System.Drawing.Size(265, 21)
        Me.CUSTOM_C3.TabIndex = 18
        '
        'CUSTOM_C1
        '
        Me.CUSTOM_C1.Border.Class = "TextBoxBorder"
        Me.CUSTOM_C1.Location = New System.Drawing.Point(143, 367)
        Me.CUSTOM_C1.Name = "CUSTOM_C1"
        Me.CUSTOM_C1.Size = New System.Drawing.Size(265, 21)
        Me.CUSTOM_C1.TabIndex = 16
        '
        'ADDRESS
        '
        Me.ADDRESS.Border.Class = "TextBoxBorder"
        Me.ADDRESS.Location = New System.Drawing.Point(142, 337)
        Me.ADDRESS.Name = "ADDRESS"
        Me.ADDRESS.Size = New System.Drawing.Size(265, 21)
        Me.ADDRESS.TabIndex = 14
        '
        'EMAIL
        '
        Me.EMAIL.Border.Class = "TextBoxBorder"
        Me.EMAIL.Location = New System.Drawing.Point(142, 260)
        Me.EMAIL.MaxLength = 100
        Me.EMAIL.Name = "EMAIL"
        Me.EMAIL.Size = New System.Drawing.Size(265, 21)
        Me.EMAIL.TabIndex = 10
        '
        'TEL
        '
        Me.TEL.Border.Class = "TextBoxBorder"
        Me.TEL.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TEL.Location = New System.Drawing.Point(142, 230)
        Me.TEL.MaxLength = 100
        Me.TEL.Name = "TEL"
        Me.TEL.Size = New System.Drawing.Size(265, 21)
        Me.TEL.TabIndex = 8
        '
        'MEMBER_PASSWORD
        '
        Me.MEMBER_PASSWORD.Border.Class = "TextBoxBorder"
        Me.MEMBER_PASSWORD.Location = New System.Drawing.Point(143, 170)
        Me.MEMBER_PASSWORD.MaxLength = 30
        Me.MEMBER_PASSWORD.Name = "MEMBER_PASSWORD"
        Me.MEMBER_PASSWORD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.MEMBER_PASSWORD.Size = New System.Drawing.Size(265, 21)
        Me.MEMBER_PASSWORD.TabIndex = 4
        '
        'MEMBER_NAME
        '
        Me.MEMBER_NAME.Border.Class = "TextBoxBorder"
        Me.MEMBER_NAME.Location = New System.Drawing.Point(142, 139)
        Me.MEMBER_NAME.MaxLength = 30
        Me.MEMBER_NAME.Name = "MEMBER_NAME"
        Me.MEMBER_NAME.Size = New System.Drawing.Size(265, 21)
        Me.MEMBER_NAME.TabIndex = 2
        '
        'LEAVING_DEAL_TIMES
        '
        Me.LEAVING_DEAL_TIMES.Border.Class = "TextBoxBorder"
        Me.LEAVING_DEAL_TIMES.Location = New System.Drawing.Point(555, 111)
        Me.LEAVING_DEAL_TIMES.Name = "LEAVING_DEAL_TIMES"
        Me.LEAVING_DEAL_TIMES.ReadOnly = True
        Me.LEAVING_DEAL_TIMES.Size = New System.Drawing.Size(119, 21)
        Me.LEAVING_DEAL_TIMES.TabIndex = 26
        Me.LEAVING_DEAL_TIMES.Text = "0"
        '
        'BONUS
        '
        Me.BONUS.Border.Class = "TextBoxBorder"
        Me.BONUS.Location = New System.Drawing.Point(555, 82)
        Me.BONUS.Name = "BONUS"
        Me.BONUS.ReadOnly = True
        Me.BONUS.Size = New System.Drawing.Size(119, 21)
        Me.BONUS.TabIndex = 24
        Me.BONUS.Text = "0"
        '
        'BALANCE
        '
        Me.BALANCE.Border.Class = "TextBoxBorder"
        Me.BALANCE.Location = New System.Drawing.Point(142, 109)
        Me.BALANCE.Name = "BALANCE"
        Me.BALANCE.ReadOnly = True
        Me.BALANCE.Size = New System.Drawing.Size(119, 21)
        Me.BALANCE.TabIndex = 25
        Me.BALANCE.Text = "0"
        '
        'MEMBER_NO
        '
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.Location = New System.Drawing.Point(142, 48)
        Me.MEMBER_NO.MaxLength = 50
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.Size = New System.Drawing.Size(265, 21)
        Me.MEMBER_NO.TabIndex = 0
        '
        'Msg
        '
        Me.Msg.AutoSize = True
        Me.Msg.BackColor = System.Drawing.Color.Transparent
        Me.Msg.ForeColor = System.Drawing.Color.Black
        Me.Msg.Location = New System.Drawing.Point(269, 84)
        Me.Msg.Name = "Msg"
        Me.Msg.Size = New System.Drawing.Size(0, 12)
        Me.Msg.TabIndex = 94
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(74, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 93
        Me.Label2.Text = "会员分类："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(504, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 92
        Me.Label9.Text = "性别："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(468, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "可消费次数："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(269, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "元"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(682, 235)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(245, 12)
        Me.Label21.TabIndex = 97
        Me.Label21.Text = "提示：填写手机信息，可以接受系统提醒短信"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(479, 235)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 96
        Me.Label15.Text = "手机号码："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(479, 205)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 87
        Me.Label13.Text = "证件编号："
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(482, 309)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 86
        Me.Label19.Text = "公司单位："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(479, 263)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 85
        Me.Label17.Text = "即时通讯："
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(463, 370)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 12)
        Me.Label23.TabIndex = 88
        Me.Label23.Text = "自定义属性2："
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(464, 400)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(83, 12)
        Me.Label25.TabIndex = 91
        Me.Label25.Text = "自定义属性4："
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(74, 491)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 12)
        Me.Label27.TabIndex = 90
        Me.Label27.Text = "打印小票："
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(97, 430)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 12)
        Me.Label28.TabIndex = 89
        Me.Label28.Text = "备注："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(57, 400)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(83, 12)
        Me.Label24.TabIndex = 108
        Me.Label24.Text = "自定义属性3："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(57, 370)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 12)
        Me.Label22.TabIndex = 107
        Me.Label22.Text = "自定义属性1："
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(468, 340)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 12)
        Me.Label26.TabIndex = 106
        Me.Label26.Text = "会员有效期："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(74, 340)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 109
        Me.Label20.Text = "通信地址："
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(74, 310)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 112
        Me.Label18.Text = "会员生日："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(74, 263)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 111
        Me.Label16.Text = "电子邮件："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(74, 233)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 110
        Me.Label14.Text = "固定电话："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(74, 203)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "证件类型："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(456, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 12)
        Me.Label11.TabIndex = 100
        Me.Label11.Text = "重复消费密码："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(74, 173)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 99
        Me.Label10.Text = "消费密码："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(74, 143)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 102
        Me.Label8.Text = "会员姓名："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(74, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 105
        Me.Label5.Text = "账户余额："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(456, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "会员初始积分："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(74, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "会员卡号："
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Execl文档|*.xls"
        Me.OpenFileDialog1.Title = "打开产品信息文档"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(951, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 5
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox3.Location = New System.Drawing.Point(0, 560)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(984, 10)
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 34)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(984, 536)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources._42
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(951, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 5
        Me.PictureBox4.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.背景11
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(984, 41)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'yingli_1
        '
        Me.yingli_1.AutoSize = True
        Me.yingli_1.Location = New System.Drawing.Point(283, 286)
        Me.yingli_1.Name = "yingli_1"
        Me.yingli_1.Size = New System.Drawing.Size(47, 16)
        Me.yingli_1.TabIndex = 143
        Me.yingli_1.Text = "阴历"
        Me.yingli_1.UseVisualStyleBackColor = True
        '
        'yangli_1
        '
        Me.yangli_1.AutoSize = True
        Me.yangli_1.Checked = True
        Me.yangli_1.Location = New System.Drawing.Point(143, 286)
        Me.yangli_1.Name = "yangli_1"
        Me.yangli_1.Size = New System.Drawing.Size(47, 16)
        Me.yangli_1.TabIndex = 142
        Me.yangli_1.TabStop = True
        Me.yangli_1.Text = "阳历"
        Me.yangli_1.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Red
        Me.Label31.Location = New System.Drawing.Point(463, 287)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(233, 12)
        Me.Label31.TabIndex = 141
        Me.Label31.Text = "提示：请先选择会员生日按阳历还是阴历！"
        '
        'ComboBoxEx2
        '
        Me.ComboBoxEx2.DisplayMember = "Text"
        Me.ComboBoxEx2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx2.FormattingEnabled = True
        Me.ComboBoxEx2.ItemHeight = 15
        Me.ComboBoxEx2.Items.AddRange(New Object() {Me.ComboItem23, Me.ComboItem24, Me.ComboItem25, Me.ComboItem26, Me.ComboItem27, Me.ComboItem28, Me.ComboItem29, Me.ComboItem30, Me.ComboItem31, Me.ComboItem32, Me.ComboItem33, Me.ComboItem34, Me.ComboItem35, Me.ComboItem36, Me.ComboItem37, Me.ComboItem38, Me.ComboItem39, Me.ComboItem40, Me.ComboItem41, Me.ComboItem42, Me.ComboItem43, Me.ComboItem44, Me.ComboItem45, Me.ComboItem46, Me.ComboItem47, Me.ComboItem48, Me.ComboItem49, Me.ComboItem50, Me.ComboItem51, Me.ComboItem52})
        Me.ComboBoxEx2.Location = New System.Drawing.Point(352, 306)
        Me.ComboBoxEx2.Name = "ComboBoxEx2"
        Me.ComboBoxEx2.Size = New System.Drawing.Size(56, 21)
        Me.ComboBoxEx2.TabIndex = 146
        '
        'ComboItem23
        '
        Me.ComboItem23.Text = "初一"
        '
        'ComboItem24
        '
        Me.ComboItem24.Text = "初二"
        '
        'ComboItem25
        '
        Me.ComboItem25.Text = "初三"
        '
        'ComboItem26
        '
        Me.ComboItem26.Text = "初四"
        '
        'ComboItem27
        '
        Me.ComboItem27.Text = "初五"
        '
        'ComboItem28
        '
        Me.ComboItem28.Text = "初六"
        '
        'ComboItem29
        '
        Me.ComboItem29.Text = "初七"
        '
        'ComboItem30
        '
        Me.ComboItem30.Text = "初八"
        '
        'ComboItem31
        '
        Me.ComboItem31.Text = "初九"
        '
        'ComboItem32
        '
        Me.ComboItem32.Text = "初十"
        '
        'ComboItem33
        '
        Me.ComboItem33.Text = "十一"
        '
        'ComboItem34
        '
        Me.ComboItem34.Text = "十二"
        '
        'ComboItem35
        '
        Me.ComboItem35.Text = "十三"
        '
        'ComboItem36
        '
        Me.ComboItem36.Text = "十四"
        '
        'ComboItem37
        '
        Me.ComboItem37.Text = "十五"
        '
        'ComboItem38
        '
        Me.ComboItem38.Text = "十六"
        '
        'ComboItem39
        '
        Me.ComboItem39.Text = "十七"
        '
        'ComboItem40
        '
        Me.ComboItem40.Text = "十八"
        '
        'ComboItem41
        '
        Me.ComboItem41.Text = "十九"
        '
        'ComboItem42
        '
        Me.ComboItem42.Text = "二十"
        '
        'ComboItem43
        '
        Me.ComboItem43.Text = "廿一"
        '
        'ComboItem44
        '
        Me.ComboItem44.Text = "廿二"
        '
        'ComboItem45
        '
        Me.ComboItem45.Text = "廿三"
        '
        'ComboItem46
        '
        Me.ComboItem46.Text = "廿四"
        '
        'ComboItem47
        '
        Me.ComboItem47.Text = "廿五"
        '
        'ComboItem48
        '
        Me.ComboItem48.Text = "廿六"
        '
        'ComboItem49
        '
        Me.ComboItem49.Text = "廿七"
        '
        'ComboItem50
        '
        Me.ComboItem50.Text = "廿八"
        '
        'ComboItem51
        '
        Me.ComboItem51.Text = "廿九"
        '
        'ComboItem52
        '
        Me.ComboItem52.Text = "三十"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DisplayMember = "Text"
        Me.ComboBoxEx1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.ItemHeight = 15
        Me.ComboBoxEx1.Items.AddRange(New Object() {Me.ComboItem11, Me.ComboItem12, Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16, Me.ComboItem17, Me.ComboItem18, Me.ComboItem19, Me.ComboItem20, Me.ComboItem21, Me.ComboItem22})
        Me.ComboBoxEx1.Location = New System.Drawing.Point(283, 306)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(46, 21)
        Me.ComboBoxEx1.TabIndex = 145
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "正"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "二"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "三"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "四"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "五"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "六"
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "七"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "八"
        '
        'ComboItem19
        '
        Me.ComboItem19.Text = "九"
        '
        'ComboItem20
        '
        Me.ComboItem20.Text = "十"
        '
        'ComboItem21
        '
        Me.ComboItem21.Text = "冬"
        '
        'ComboItem22
        '
        Me.ComboItem22.Text = "腊"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(332, 310)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 144
        Me.Label30.Text = "月"
        '
        'AddMember1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(984, 570)
        Me.Controls.Add(Me.COMPANY)
        Me.Controls.Add(Me.ComboBoxEx2)
        Me.Controls.Add(Me.ComboBoxEx1)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.yingli_1)
        Me.Controls.Add(Me.yangli_1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Owe_Money)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.BIRTHDAY_YEAR)
        Me.Controls.Add(Me.VALIDITY_DATE)
        Me.Controls.Add(Me.CheckPrint)
        Me.Controls.Add(Me.IDENTITY_TYPE)
        Me.Controls.Add(Me.SEX)
        Me.Controls.Add(Me.MEMBER_GRADE_ID)
        Me.Controls.Add(Me.MOBILE_NO)
        Me.Controls.Add(Me.QQ)
        Me.Controls.Add(Me.IDENTITY_NO)
        Me.Controls.Add(Me.RMEMBER_PASSWORD)
        Me.Controls.Add(Me.CUSTOM_C4)
        Me.Controls.Add(Me.CUSTOM_C2)
        Me.Controls.Add(Me.COMMENT)
        Me.Controls.Add(Me.CUSTOM_C3)
        Me.Controls.Add(Me.CUSTOM_C1)
        Me.Controls.Add(Me.ADDRESS)
        Me.Controls.Add(Me.EMAIL)
        Me.Controls.Add(Me.TEL)
        Me.Controls.Add(Me.MEMBER_PASSWORD)
        Me.Controls.Add(Me.MEMBER_NAME)
        Me.Controls.Add(Me.LEAVING_DEAL_TIMES)
        Me.Controls.Add(Me.BONUS)
        Me.Controls.Add(Me.BALANCE)
        Me.Controls.Add(Me.MEMBER_NO)
        Me.Controls.Add(Me.Msg)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AddMember1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "会员注册"
        CType(Me.BIRTHDAY_YEAR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VALIDITY_DATE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Owe_Money As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BIRTHDAY_YEAR As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents VALIDITY_DATE As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents CheckPrint As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents IDENTITY_TYPE As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents SEX As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents MEMBER_GRADE_ID As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents COMPANY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MOBILE_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents QQ As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents IDENTITY_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents RMEMBER_PASSWORD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CUSTOM_C4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CUSTOM_C2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents COMMENT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CUSTOM_C3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CUSTOM_C1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ADDRESS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents EMAIL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TEL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_PASSWORD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LEAVING_DEAL_TIMES As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BONUS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BALANCE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Msg As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents yingli_1 As System.Windows.Forms.RadioButton
    Friend WithEvents yangli_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEx2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem23 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem24 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem25 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem26 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem27 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem28 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem29 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem30 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem31 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem32 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem33 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem34 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem35 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem36 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem37 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem38 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem39 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem40 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem41 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem42 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem43 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem44 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem45 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem46 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem47 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem48 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem49 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem50 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem51 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem52 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboBoxEx1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem21 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem22 As DevComponents.Editors.ComboItem
    Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
