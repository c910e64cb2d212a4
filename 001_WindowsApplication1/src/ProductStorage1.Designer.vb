<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductStorage1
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductStorage1))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.STOCK_NUM = New DevComponents.Editors.IntegerInput
        Me.IntegerInput2 = New DevComponents.Editors.DoubleInput
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ProductNoBox = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.IntegerInput1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.shangping = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PRODUCT_DJ = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.UnitBox = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.date_ruku = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.入库单号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品分类 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.销售价格 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.单位 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.库存数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.进货价格 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleUnitBox = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.fenlei = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.STOCK_NUM1 = New DevComponents.Editors.IntegerInput
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.STOCK_NUM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerInput2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.date_ruku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STOCK_NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6副本
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(1010, 8)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 137
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources._4副本
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(1010, 8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 136
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox3.Location = New System.Drawing.Point(0, 625)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1040, 10)
        Me.PictureBox3.TabIndex = 135
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 36)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1040, 596)
        Me.PictureBox2.TabIndex = 134
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.shangpingruku
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1040, 41)
        Me.PictureBox1.TabIndex = 133
        Me.PictureBox1.TabStop = False
        '
        'PanelEx5
        '
        Me.PanelEx5.AutoScroll = True
        Me.PanelEx5.AutoSize = True
        '
        '
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.Controls.Add(Me.PanelEx1)
        Me.PanelEx5.Controls.Add(Me.DataGridViewX1)
        Me.PanelEx5.Controls.Add(Me.SaleUnitBox)
        Me.PanelEx5.Controls.Add(Me.fenlei)
        Me.PanelEx5.Controls.Add(Me.STOCK_NUM1)
        Me.PanelEx5.Location = New System.Drawing.Point(10, 47)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(1020, 575)
        '
        '
        '
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 138
        '
        'PanelEx1
        '
        '
        '
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.GroupBox2)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.Label12)
        Me.PanelEx1.Controls.Add(Me.ButtonX6)
        Me.PanelEx1.Controls.Add(Me.ButtonX7)
        Me.PanelEx1.Controls.Add(Me.ButtonX8)
        Me.PanelEx1.Location = New System.Drawing.Point(672, 12)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(332, 524)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 236
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.STOCK_NUM)
        Me.GroupBox2.Controls.Add(Me.IntegerInput2)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.ProductNoBox)
        Me.GroupBox2.Controls.Add(Me.IntegerInput1)
        Me.GroupBox2.Controls.Add(Me.shangping)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 158)
        Me.GroupBox2.TabIndex = 251
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "商品信息"
        '
        'STOCK_NUM
        '
        '
        '
        '
        Me.STOCK_NUM.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.STOCK_NUM.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.STOCK_NUM.Location = New System.Drawing.Point(94, 130)
        Me.STOCK_NUM.Name = "STOCK_NUM"
        Me.STOCK_NUM.ShowUpDown = True
        Me.STOCK_NUM.Size = New System.Drawing.Size(191, 21)
        Me.STOCK_NUM.TabIndex = 20
        '
        'IntegerInput2
        '
        '
        '
        '
        Me.IntegerInput2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntegerInput2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.IntegerInput2.Increment = 1
        Me.IntegerInput2.Location = New System.Drawing.Point(94, 103)
        Me.IntegerInput2.MinValue = 0
        Me.IntegerInput2.Name = "IntegerInput2"
        Me.IntegerInput2.ShowUpDown = True
        Me.IntegerInput2.Size = New System.Drawing.Size(192, 21)
        Me.IntegerInput2.TabIndex = 246
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(235, 26)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(49, 19)
        Me.Button1.TabIndex = 239
        Me.Button1.Text = "选择"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(27, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 238
        Me.Label13.Text = "商品编号："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(27, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 238
        Me.Label11.Text = "商品名称："
        '
        'ProductNoBox
        '
        '
        '
        '
        Me.ProductNoBox.Border.Class = "TextBoxBorder"
        Me.ProductNoBox.Location = New System.Drawing.Point(93, 51)
        Me.ProductNoBox.MaxLength = 50
        Me.ProductNoBox.Name = "ProductNoBox"
        Me.ProductNoBox.ReadOnly = True
        Me.ProductNoBox.Size = New System.Drawing.Size(191, 21)
        Me.ProductNoBox.TabIndex = 237
        '
        'IntegerInput1
        '
        '
        '
        '
        Me.IntegerInput1.Border.Class = "TextBoxBorder"
        Me.IntegerInput1.Location = New System.Drawing.Point(94, 77)
        Me.IntegerInput1.MaxLength = 50
        Me.IntegerInput1.Name = "IntegerInput1"
        Me.IntegerInput1.ReadOnly = True
        Me.IntegerInput1.Size = New System.Drawing.Size(191, 21)
        Me.IntegerInput1.TabIndex = 237
        '
        'shangping
        '
        '
        '
        '
        Me.shangping.Border.Class = "TextBoxBorder"
        Me.shangping.Location = New System.Drawing.Point(94, 25)
        Me.shangping.MaxLength = 50
        Me.shangping.Name = "shangping"
        Me.shangping.ReadOnly = True
        Me.shangping.Size = New System.Drawing.Size(191, 21)
        Me.shangping.TabIndex = 237
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(27, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 245
        Me.Label9.Text = "进货价格："
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(28, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 245
        Me.Label18.Text = "销售价格："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(28, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 243
        Me.Label10.Text = "库存数量："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PRODUCT_DJ)
        Me.GroupBox1.Controls.Add(Me.UnitBox)
        Me.GroupBox1.Controls.Add(Me.TextBoxX4)
        Me.GroupBox1.Controls.Add(Me.TextBoxX1)
        Me.GroupBox1.Controls.Add(Me.date_ruku)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 182)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(306, 202)
        Me.GroupBox1.TabIndex = 250
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "入库信息"
        '
        'PRODUCT_DJ
        '
        '
        '
        '
        Me.PRODUCT_DJ.Border.Class = "TextBoxBorder"
        Me.PRODUCT_DJ.Location = New System.Drawing.Point(100, 133)
        Me.PRODUCT_DJ.Multiline = True
        Me.PRODUCT_DJ.Name = "PRODUCT_DJ"
        Me.PRODUCT_DJ.Size = New System.Drawing.Size(190, 57)
        Me.PRODUCT_DJ.TabIndex = 248
        '
        'UnitBox
        '
        '
        '
        '
        Me.UnitBox.Border.Class = "TextBoxBorder"
        Me.UnitBox.Location = New System.Drawing.Point(100, 106)
        Me.UnitBox.MaxLength = 50
        Me.UnitBox.Name = "UnitBox"
        Me.UnitBox.Size = New System.Drawing.Size(189, 21)
        Me.UnitBox.TabIndex = 238
        '
        'TextBoxX4
        '
        '
        '
        '
        Me.TextBoxX4.Border.Class = "TextBoxBorder"
        Me.TextBoxX4.Location = New System.Drawing.Point(99, 79)
        Me.TextBoxX4.MaxLength = 50
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(190, 21)
        Me.TextBoxX4.TabIndex = 239
        '
        'TextBoxX1
        '
        '
        '
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Location = New System.Drawing.Point(99, 53)
        Me.TextBoxX1.MaxLength = 50
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(190, 21)
        Me.TextBoxX1.TabIndex = 239
        '
        'date_ruku
        '
        '
        '
        '
        Me.date_ruku.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.date_ruku.ButtonDropDown.Visible = True
        Me.date_ruku.Location = New System.Drawing.Point(98, 27)
        '
        '
        '
        Me.date_ruku.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.date_ruku.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.date_ruku.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.date_ruku.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.date_ruku.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.date_ruku.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.date_ruku.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.date_ruku.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.date_ruku.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.date_ruku.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.date_ruku.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.date_ruku.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.date_ruku.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.date_ruku.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.date_ruku.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.date_ruku.MonthCalendar.TodayButtonVisible = True
        Me.date_ruku.Name = "date_ruku"
        Me.date_ruku.Size = New System.Drawing.Size(191, 21)
        Me.date_ruku.TabIndex = 245
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(58, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 244
        Me.Label1.Text = "备注："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 111)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 12)
        Me.Label8.TabIndex = 243
        Me.Label8.Text = "商品来源单位："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 243
        Me.Label7.Text = "入库方式："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(33, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 246
        Me.Label14.Text = "入库日期："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 242
        Me.Label2.Text = "仓库："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(11, 397)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(305, 60)
        Me.Label12.TabIndex = 249
        Me.Label12.Text = "入库说明：1、请单击选择按扭选择商品,修改商品信息，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "点击添加按钮完成商品添加后，填写入库信息；单击保" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "存按扭即可保存入库!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2、入库数量输入负数时，则为减少库存；该项功能只能" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "为""admin""帐户使用。"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX6.Location = New System.Drawing.Point(118, 473)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(96, 38)
        Me.ButtonX6.TabIndex = 232
        Me.ButtonX6.Text = "保存"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX7.Location = New System.Drawing.Point(221, 473)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(96, 38)
        Me.ButtonX7.TabIndex = 210
        Me.ButtonX7.Text = "删除"
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX8.Location = New System.Drawing.Point(15, 473)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(96, 38)
        Me.ButtonX8.TabIndex = 211
        Me.ButtonX8.Text = "添加"
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.AllowUserToOrderColumns = True
        Me.DataGridViewX1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewX1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.入库单号, Me.Column1, Me.商品名称, Me.商品分类, Me.销售价格, Me.单位, Me.库存数量, Me.进货价格})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(14, 12)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(652, 524)
        Me.DataGridViewX1.TabIndex = 235
        '
        '入库单号
        '
        Me.入库单号.HeaderText = "入库单号"
        Me.入库单号.Name = "入库单号"
        Me.入库单号.ReadOnly = True
        Me.入库单号.Width = 120
        '
        'Column1
        '
        Me.Column1.HeaderText = "商品编号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 150
        '
        '商品名称
        '
        Me.商品名称.HeaderText = "商品名称"
        Me.商品名称.Name = "商品名称"
        Me.商品名称.ReadOnly = True
        Me.商品名称.Width = 150
        '
        '商品分类
        '
        Me.商品分类.HeaderText = "商品分类"
        Me.商品分类.Name = "商品分类"
        Me.商品分类.ReadOnly = True
        Me.商品分类.Width = 120
        '
        '销售价格
        '
        Me.销售价格.HeaderText = "销售价格"
        Me.销售价格.Name = "销售价格"
        Me.销售价格.ReadOnly = True
        '
        '单位
        '
        Me.单位.HeaderText = "单位"
        Me.单位.Name = "单位"
        Me.单位.ReadOnly = True
        '
        '库存数量
        '
        Me.库存数量.HeaderText = "库存数量"
        Me.库存数量.Name = "库存数量"
        Me.库存数量.ReadOnly = True
        '
        '进货价格
        '
        Me.进货价格.HeaderText = "进货价格"
        Me.进货价格.Name = "进货价格"
        Me.进货价格.ReadOnly = True
        '
        'SaleUnitBox
        '
        '
        '
        '
        Me.SaleUnitBox.Border.Class = "TextBoxBorder"
        Me.SaleUnitBox.Location = New System.Drawing.Point(830, 547)
        Me.SaleUnitBox.MaxLength = 50
        Me.SaleUnitBox.Name = "SaleUnitBox"
        Me.SaleUnitBox.ReadOnly = True
        Me.SaleUnitBox.Size = New System.Drawing.Size(56, 21)
        Me.SaleUnitBox.TabIndex = 237
        Me.SaleUnitBox.Visible = False
        '
        'fenlei
        '
        '
        '
        '
        Me.fenlei.Border.Class = "TextBoxBorder"
        Me.fenlei.Location = New System.Drawing.Point(893, 547)
        Me.fenlei.MaxLength = 50
        Me.fenlei.Name = "fenlei"
        Me.fenlei.ReadOnly = True
        Me.fenlei.Size = New System.Drawing.Size(111, 21)
        Me.fenlei.TabIndex = 237
        Me.fenlei.Visible = False
        '
        'STOCK_NUM1
        '
        '
        '
        '
        Me.STOCK_NUM1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.STOCK_NUM1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.STOCK_NUM1.Location = New System.Drawing.Point(696, 547)
        Me.STOCK_NUM1.MinValue = -2147483647
        Me.STOCK_NUM1.Name = "STOCK_NUM1"
        Me.STOCK_NUM1.ShowUpDown = True
        Me.STOCK_NUM1.Size = New System.Drawing.Size(128, 21)
        Me.STOCK_NUM1.TabIndex = 244
        Me.STOCK_NUM1.Visible = False
        '
        'ProductStorage1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1040, 635)
        Me.Controls.Add(Me.PanelEx5)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ProductStorage1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品入库"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.STOCK_NUM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerInput2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.date_ruku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STOCK_NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents STOCK_NUM As DevComponents.Editors.IntegerInput
    Friend WithEvents IntegerInput2 As DevComponents.Editors.DoubleInput
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ProductNoBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents IntegerInput1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents shangping As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PRODUCT_DJ As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents UnitBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents date_ruku As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents 入库单号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 销售价格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 库存数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 进货价格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleUnitBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents fenlei As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents STOCK_NUM1 As DevComponents.Editors.IntegerInput
End Class
