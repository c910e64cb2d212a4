<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemberEvent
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
        Me.components = New System.ComponentModel.Container()
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EVENT_STATUS1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ALERT_DATE1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TITLE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CONTENT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ALERT_DATE = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.EVENT_STATUS = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.IS_SMS_ALERT = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ALERT_MOBILE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.ALERT_DATE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ALERT_DATE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(21, 70)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(286, 388)
        Me.ListViewEx1.SmallImageList = Me.ImageList1
        Me.ListViewEx1.TabIndex = 12
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "预约标题"
        Me.ColumnHeader1.Width = 115
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "预约内容"
        Me.ColumnHeader2.Width = 147
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "提醒日期"
        Me.ColumnHeader3.Width = 68
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "预约状态"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "是否短信提醒"
        Me.ColumnHeader5.Width = 89
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "短信提醒手机号"
        Me.ColumnHeader6.Width = 138
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(1, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "预约状态："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "提醒时间："
        '
        'EVENT_STATUS1
        '
        Me.EVENT_STATUS1.DisplayMember = "Text"
        Me.EVENT_STATUS1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.EVENT_STATUS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EVENT_STATUS1.FormattingEnabled = True
        Me.EVENT_STATUS1.ItemHeight = 15
        Me.EVENT_STATUS1.Items.AddRange(New Object() {Me.ComboItem3, Me.ComboItem1, Me.ComboItem2})
        Me.EVENT_STATUS1.Location = New System.Drawing.Point(83, 16)
        Me.EVENT_STATUS1.Name = "EVENT_STATUS1"
        Me.EVENT_STATUS1.Size = New System.Drawing.Size(133, 21)
        Me.EVENT_STATUS1.TabIndex = 9
        Me.ComboItem1.Text = "未完成"
        Me.ComboItem2.Text = "已完成"
        '
        'ALERT_DATE1
        '
        '
        '
        '
        Me.ALERT_DATE1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ALERT_DATE1.ButtonDropDown.Visible = True
        Me.ALERT_DATE1.Location = New System.Drawing.Point(83, 42)
        '
        '
        '
        Me.ALERT_DATE1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ALERT_DATE1.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.ALERT_DATE1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.ALERT_DATE1.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.ALERT_DATE1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.ALERT_DATE1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ALERT_DATE1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ALERT_DATE1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.ALERT_DATE1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ALERT_DATE1.MonthCalendar.TodayButtonVisible = True
        Me.ALERT_DATE1.Name = "ALERT_DATE1"
        Me.ALERT_DATE1.Size = New System.Drawing.Size(133, 21)
        Me.ALERT_DATE1.TabIndex = 10
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(223, 19)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(84, 45)
        Me.ButtonX1.TabIndex = 11
        Me.ButtonX1.Text = "查询"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(358, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "预约标题："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(358, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "预约内容："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(358, 219)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "提醒日期："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(335, 249)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 12)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "预约提醒状态："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(335, 285)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 12)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "是否短信提醒："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(323, 320)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 12)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "短信提醒手机号："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(429, 372)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(329, 12)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "注：可以同时写入多个手机号，多个手机号之间用逗号隔开。"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(429, 389)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(263, 12)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "比如：13080081234，13080081235，13080081236"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(569, 249)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(293, 12)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "提示：事件状态为[已完成]，系统启动时不会再提醒。"
        '
        'TITLE
        '
        Me.TITLE.Border.Class = "TextBoxBorder"
        Me.TITLE.Location = New System.Drawing.Point(431, 23)
        Me.TITLE.Name = "TITLE"
        Me.TITLE.Size = New System.Drawing.Size(431, 21)
        Me.TITLE.TabIndex = 1
        '
        'CONTENT
        '
        Me.CONTENT.Border.Class = "TextBoxBorder"
        Me.CONTENT.Location = New System.Drawing.Point(431, 59)
        Me.CONTENT.Multiline = True
        Me.CONTENT.Name = "CONTENT"
        Me.CONTENT.Size = New System.Drawing.Size(431, 137)
        Me.CONTENT.TabIndex = 2
        '
        'ALERT_DATE
        '
        '
        '
        '
        Me.ALERT_DATE.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ALERT_DATE.ButtonDropDown.Visible = True
        Me.ALERT_DATE.Location = New System.Drawing.Point(430, 210)
        '
        '
        '
        Me.ALERT_DATE.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ALERT_DATE.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.ALERT_DATE.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.ALERT_DATE.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.ALERT_DATE.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.ALERT_DATE.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ALERT_DATE.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ALERT_DATE.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.ALERT_DATE.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ALERT_DATE.MonthCalendar.TodayButtonVisible = True
        Me.ALERT_DATE.Name = "ALERT_DATE"
        Me.ALERT_DATE.Size = New System.Drawing.Size(203, 21)
        Me.ALERT_DATE.TabIndex = 3
        '
        'EVENT_STATUS
        '
        Me.EVENT_STATUS.DisplayMember = "Text"
        Me.EVENT_STATUS.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.EVENT_STATUS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EVENT_STATUS.FormattingEnabled = True
        Me.EVENT_STATUS.ItemHeight = 15
        Me.EVENT_STATUS.Items.AddRange(New Object() {Me.ComboItem4, Me.ComboItem5})
        Me.EVENT_STATUS.Location = New System.Drawing.Point(430, 241)
        Me.EVENT_STATUS.Name = "EVENT_STATUS"
        Me.EVENT_STATUS.Size = New System.Drawing.Size(133, 21)
        Me.EVENT_STATUS.TabIndex = 4
        Me.ComboItem4.Text = "未完成"
        Me.ComboItem5.Text = "已完成"
        '
        'IS_SMS_ALERT
        '
        Me.IS_SMS_ALERT.Location = New System.Drawing.Point(431, 279)
        Me.IS_SMS_ALERT.Name = "IS_SMS_ALERT"
        Me.IS_SMS_ALERT.Size = New System.Drawing.Size(212, 23)
        Me.IS_SMS_ALERT.TabIndex = 5
        Me.IS_SMS_ALERT.Text = "到达提醒日期时，发送短信通知。"
        '
        'ALERT_MOBILE
        '
        Me.ALERT_MOBILE.Border.Class = "TextBoxBorder"
        Me.ALERT_MOBILE.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ALERT_MOBILE.Location = New System.Drawing.Point(430, 313)
        Me.ALERT_MOBILE.Multiline = True
        Me.ALERT_MOBILE.Name = "ALERT_MOBILE"
        Me.ALERT_MOBILE.Size = New System.Drawing.Size(432, 52)
        Me.ALERT_MOBILE.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(640, 279)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(185, 12)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "注：预约标题作为短信内容发送。"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(430, 430)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(133, 35)
        Me.ButtonX2.TabIndex = 6
        Me.ButtonX2.Text = "新建保存"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(576, 430)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(133, 35)
        Me.ButtonX3.TabIndex = 7
        Me.ButtonX3.Text = "修改保存"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(729, 430)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(133, 35)
        Me.ButtonX4.TabIndex = 8
        Me.ButtonX4.Text = "删除预约"
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoScroll = True
        Me.PanelEx1.AutoSize = True
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.IS_SMS_ALERT)
        Me.PanelEx1.Controls.Add(Me.ALERT_MOBILE)
        Me.PanelEx1.Controls.Add(Me.CONTENT)
        Me.PanelEx1.Controls.Add(Me.TITLE)
        Me.PanelEx1.Controls.Add(Me.ButtonX4)
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.ALERT_DATE)
        Me.PanelEx1.Controls.Add(Me.ALERT_DATE1)
        Me.PanelEx1.Controls.Add(Me.EVENT_STATUS)
        Me.PanelEx1.Controls.Add(Me.EVENT_STATUS1)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.Label13)
        Me.PanelEx1.Controls.Add(Me.Label12)
        Me.PanelEx1.Controls.Add(Me.Label11)
        Me.PanelEx1.Controls.Add(Me.Label10)
        Me.PanelEx1.Controls.Add(Me.Label9)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.ListViewEx1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(961, 490)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 30
        '
        'Timer1
        '
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(428, 405)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(329, 12)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "短信内容严禁发送""黄赌毒""等违反国家规定及安全的字符。"
        '
        'MemberEvent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelEx1)
        Me.Name = "MemberEvent"
        Me.Size = New System.Drawing.Size(961, 490)
        CType(Me.ALERT_DATE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ALERT_DATE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EVENT_STATUS1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ALERT_DATE1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TITLE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CONTENT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ALERT_DATE As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents EVENT_STATUS As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents IS_SMS_ALERT As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ALERT_MOBILE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
