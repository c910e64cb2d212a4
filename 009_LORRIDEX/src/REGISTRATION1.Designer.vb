<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class REGISTRATION1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(REGISTRATION1))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ListViewEx2 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.DateTime_zz = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bianhao = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.zhiwu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.jinge = New DevComponents.Editors.DoubleInput()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.DateTime_qs = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.REMARKS_DJ = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.gongzi1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.xingming = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.ProductSearch = New DevComponents.DotNetBar.ButtonX()
        Me.REGISTRATION_1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.tishi = New System.Windows.Forms.Label()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.DateTime_zz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.jinge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTime_qs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx12.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(981, 7)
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
        Me.PictureBox4.Location = New System.Drawing.Point(981, 7)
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
        Me.PictureBox3.Location = New System.Drawing.Point(0, 560)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1015, 10)
        Me.PictureBox3.TabIndex = 130
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1015, 535)
        Me.PictureBox2.TabIndex = 129
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.gongzidengji
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1015, 41)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'ListViewEx2
        '
        Me.ListViewEx2.Border.Class = "ListViewBorder"
        Me.ListViewEx2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListViewEx2.FullRowSelect = True
        Me.ListViewEx2.GridLines = True
        Me.ListViewEx2.Location = New System.Drawing.Point(14, 118)
        Me.ListViewEx2.Name = "ListViewEx2"
        Me.ListViewEx2.Size = New System.Drawing.Size(617, 439)
        Me.ListViewEx2.TabIndex = 239
        Me.ListViewEx2.UseCompatibleStateImageBehavior = False
        Me.ListViewEx2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "员工编号"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "员工姓名"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "职务"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "基本工资"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "发生金额"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "起始日期"
        Me.ColumnHeader6.Width = 125
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "终止日期"
        Me.ColumnHeader7.Width = 125
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "操作员"
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "备注"
        Me.ColumnHeader9.Width = 100
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.Controls.Add(Me.LabelX2)
        Me.PanelEx3.Location = New System.Drawing.Point(637, 408)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(362, 149)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 238
        '
        'LabelX2
        '
        Me.LabelX2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(21, 39)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(338, 74)
        Me.LabelX2.TabIndex = 236
        Me.LabelX2.Text = "提示：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      1、工员工资登记是对除开基本工资，如有对员工另" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  " & _
            "       外附加工资；如：公交补助，就餐补助等......" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      2、如果是扣款，则只需在发生金额前加""—""号。"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.DateTime_zz)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.bianhao)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.TextBoxX1)
        Me.PanelEx1.Controls.Add(Me.zhiwu)
        Me.PanelEx1.Controls.Add(Me.Button1)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.jinge)
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Controls.Add(Me.DateTime_qs)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.REMARKS_DJ)
        Me.PanelEx1.Controls.Add(Me.Label16)
        Me.PanelEx1.Controls.Add(Me.Label19)
        Me.PanelEx1.Controls.Add(Me.Label21)
        Me.PanelEx1.Controls.Add(Me.Label22)
        Me.PanelEx1.Controls.Add(Me.gongzi1)
        Me.PanelEx1.Controls.Add(Me.xingming)
        Me.PanelEx1.Location = New System.Drawing.Point(637, 54)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(362, 348)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 237
        '
        'DateTime_zz
        '
        '
        '
        '
        Me.DateTime_zz.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTime_zz.ButtonDropDown.Visible = True
        Me.DateTime_zz.Location = New System.Drawing.Point(97, 187)
        '
        '
        '
        Me.DateTime_zz.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_zz.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTime_zz.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DateTime_zz.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTime_zz.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_zz.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTime_zz.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTime_zz.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTime_zz.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTime_zz.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTime_zz.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTime_zz.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_zz.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTime_zz.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_zz.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTime_zz.MonthCalendar.TodayButtonVisible = True
        Me.DateTime_zz.Name = "DateTime_zz"
        Me.DateTime_zz.Size = New System.Drawing.Size(149, 21)
        Me.DateTime_zz.TabIndex = 241
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 242
        Me.Label5.Text = "终止日期："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 240
        Me.Label3.Text = "员工编号："
        '
        'bianhao
        '
        Me.bianhao.Border.Class = "TextBoxBorder"
        Me.bianhao.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.bianhao.Location = New System.Drawing.Point(96, 49)
        Me.bianhao.MaxLength = 50
        Me.bianhao.Name = "bianhao"
        Me.bianhao.ReadOnly = True
        Me.bianhao.Size = New System.Drawing.Size(149, 21)
        Me.bianhao.TabIndex = 239
        Me.bianhao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(44, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 238
        Me.Label1.Text = "职务："
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.TextBoxX1.Location = New System.Drawing.Point(261, 131)
        Me.TextBoxX1.MaxLength = 50
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.Size = New System.Drawing.Size(30, 21)
        Me.TextBoxX1.TabIndex = 237
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxX1.Visible = False
        '
        'zhiwu
        '
        Me.zhiwu.Border.Class = "TextBoxBorder"
        Me.zhiwu.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.zhiwu.Location = New System.Drawing.Point(96, 76)
        Me.zhiwu.MaxLength = 50
        Me.zhiwu.Name = "zhiwu"
        Me.zhiwu.ReadOnly = True
        Me.zhiwu.Size = New System.Drawing.Size(149, 21)
        Me.zhiwu.TabIndex = 237
        Me.zhiwu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(289, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(49, 19)
        Me.Button1.TabIndex = 236
        Me.Button1.Text = "选择"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(22, 293)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(98, 35)
        Me.ButtonX1.TabIndex = 232
        Me.ButtonX1.Text = "添加"
        '
        'jinge
        '
        Me.jinge.BackColor = System.Drawing.Color.DarkOrange
        '
        '
        '
        Me.jinge.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.jinge.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.jinge.Increment = 1
        Me.jinge.Location = New System.Drawing.Point(97, 131)
        Me.jinge.Name = "jinge"
        Me.jinge.ShowUpDown = True
        Me.jinge.Size = New System.Drawing.Size(149, 21)
        Me.jinge.TabIndex = 204
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(241, 293)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(98, 35)
        Me.ButtonX3.TabIndex = 210
        Me.ButtonX3.Text = "删除"
        '
        'DateTime_qs
        '
        '
        '
        '
        Me.DateTime_qs.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTime_qs.ButtonDropDown.Visible = True
        Me.DateTime_qs.Location = New System.Drawing.Point(97, 159)
        '
        '
        '
        Me.DateTime_qs.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_qs.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTime_qs.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DateTime_qs.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTime_qs.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_qs.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTime_qs.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTime_qs.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTime_qs.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTime_qs.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTime_qs.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTime_qs.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_qs.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTime_qs.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_qs.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTime_qs.MonthCalendar.TodayButtonVisible = True
        Me.DateTime_qs.Name = "DateTime_qs"
        Me.DateTime_qs.Size = New System.Drawing.Size(149, 21)
        Me.DateTime_qs.TabIndex = 208
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(131, 293)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(98, 35)
        Me.ButtonX2.TabIndex = 211
        Me.ButtonX2.Text = "修改"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 224
        Me.Label2.Text = "员工姓名："
        '
        'REMARKS_DJ
        '
        Me.REMARKS_DJ.Border.Class = "TextBoxBorder"
        Me.REMARKS_DJ.Location = New System.Drawing.Point(96, 215)
        Me.REMARKS_DJ.Multiline = True
        Me.REMARKS_DJ.Name = "REMARKS_DJ"
        Me.REMARKS_DJ.Size = New System.Drawing.Size(244, 62)
        Me.REMARKS_DJ.TabIndex = 212
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 105)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 228
        Me.Label16.Text = "基本工资："
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 163)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 226
        Me.Label19.Text = "起始日期："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(43, 216)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 12)
        Me.Label21.TabIndex = 219
        Me.Label21.Text = "备注："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(20, 135)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 12)
        Me.Label22.TabIndex = 231
        Me.Label22.Text = "奖/罚金额："
        '
        'gongzi1
        '
        Me.gongzi1.Border.Class = "TextBoxBorder"
        Me.gongzi1.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.gongzi1.Location = New System.Drawing.Point(96, 103)
        Me.gongzi1.MaxLength = 50
        Me.gongzi1.Name = "gongzi1"
        Me.gongzi1.ReadOnly = True
        Me.gongzi1.Size = New System.Drawing.Size(149, 21)
        Me.gongzi1.TabIndex = 200
        Me.gongzi1.Text = "0"
        Me.gongzi1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xingming
        '
        Me.xingming.Border.Class = "TextBoxBorder"
        Me.xingming.Location = New System.Drawing.Point(96, 21)
        Me.xingming.MaxLength = 50
        Me.xingming.Name = "xingming"
        Me.xingming.ReadOnly = True
        Me.xingming.Size = New System.Drawing.Size(243, 21)
        Me.xingming.TabIndex = 200
        '
        'PanelEx12
        '
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.ButtonFace
        Me.PanelEx12.Controls.Add(Me.ProductSearch)
        Me.PanelEx12.Controls.Add(Me.REGISTRATION_1)
        Me.PanelEx12.Controls.Add(Me.LabelX1)
        Me.PanelEx12.Location = New System.Drawing.Point(14, 54)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(617, 58)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.Silver
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 236
        '
        'ProductSearch
        '
        Me.ProductSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ProductSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ProductSearch.Location = New System.Drawing.Point(472, 17)
        Me.ProductSearch.Name = "ProductSearch"
        Me.ProductSearch.Size = New System.Drawing.Size(115, 23)
        Me.ProductSearch.TabIndex = 2
        Me.ProductSearch.Text = "查询员工"
        '
        'REGISTRATION_1
        '
        Me.REGISTRATION_1.Border.Class = "TextBoxBorder"
        Me.REGISTRATION_1.Location = New System.Drawing.Point(152, 17)
        Me.REGISTRATION_1.Name = "REGISTRATION_1"
        Me.REGISTRATION_1.Size = New System.Drawing.Size(313, 21)
        Me.REGISTRATION_1.TabIndex = 1
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(16, 18)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(142, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "请输入员工编号或姓名："
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.tishi.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tishi.Location = New System.Drawing.Point(310, 38)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(457, 14)
        Me.tishi.TabIndex = 271
        Me.tishi.Text = "对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！"
        '
        'REGISTRATION1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1015, 570)
        Me.Controls.Add(Me.PanelEx12)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.tishi)
        Me.Controls.Add(Me.ListViewEx2)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "REGISTRATION1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "员工工资登记"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.DateTime_zz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.jinge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTime_qs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx12.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListViewEx2 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DateTime_zz As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents bianhao As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents zhiwu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents jinge As DevComponents.Editors.DoubleInput
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DateTime_qs As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents REMARKS_DJ As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents gongzi1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents xingming As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx12 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ProductSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents REGISTRATION_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents tishi As System.Windows.Forms.Label
End Class
