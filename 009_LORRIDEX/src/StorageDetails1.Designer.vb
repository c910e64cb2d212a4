<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StorageDetails1
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StorageDetails1))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.xiaoshuo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label13 = New System.Windows.Forms.Label
        Me.jinghuo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label1 = New System.Windows.Forms.Label
        Me.SULIANG_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label14 = New System.Windows.Forms.Label
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品分类 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品单位 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.进货价格 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.销售价格 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品单位来源 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.入库方式 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.验收仓库 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.入库时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.操作员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.shangping_text = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DateTime_track1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.DateTime_track = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.DateTime_track1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTime_track, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(983, 7)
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
        Me.PictureBox4.Location = New System.Drawing.Point(983, 7)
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
        Me.PictureBox3.Location = New System.Drawing.Point(0, 554)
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
        Me.PictureBox2.Size = New System.Drawing.Size(1015, 525)
        Me.PictureBox2.TabIndex = 129
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.rukumingxibiao
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1015, 41)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'xiaoshuo
        '
        Me.xiaoshuo.Border.Class = "TextBoxBorder"
        Me.xiaoshuo.Location = New System.Drawing.Point(577, 529)
        Me.xiaoshuo.Name = "xiaoshuo"
        Me.xiaoshuo.ReadOnly = True
        Me.xiaoshuo.Size = New System.Drawing.Size(105, 21)
        Me.xiaoshuo.TabIndex = 154
        Me.xiaoshuo.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(470, 533)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 12)
        Me.Label13.TabIndex = 153
        Me.Label13.Text = "合计总销售价格："
        '
        'jinghuo
        '
        Me.jinghuo.Border.Class = "TextBoxBorder"
        Me.jinghuo.Location = New System.Drawing.Point(337, 529)
        Me.jinghuo.Name = "jinghuo"
        Me.jinghuo.ReadOnly = True
        Me.jinghuo.Size = New System.Drawing.Size(105, 21)
        Me.jinghuo.TabIndex = 156
        Me.jinghuo.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(230, 533)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "合计总进货价格："
        '
        'SULIANG_MONEY
        '
        Me.SULIANG_MONEY.Border.Class = "TextBoxBorder"
        Me.SULIANG_MONEY.Location = New System.Drawing.Point(103, 529)
        Me.SULIANG_MONEY.Name = "SULIANG_MONEY"
        Me.SULIANG_MONEY.ReadOnly = True
        Me.SULIANG_MONEY.Size = New System.Drawing.Size(105, 21)
        Me.SULIANG_MONEY.TabIndex = 155
        Me.SULIANG_MONEY.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(20, 533)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 12)
        Me.Label14.TabIndex = 151
        Me.Label14.Text = "入库总数量："
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.AllowUserToOrderColumns = True
        Me.DataGridViewX1.AllowUserToResizeRows = False
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewX1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.商品编号, Me.商品名称, Me.商品分类, Me.商品单位, Me.商品数量, Me.进货价格, Me.销售价格, Me.商品单位来源, Me.入库方式, Me.验收仓库, Me.入库时间, Me.操作员, Me.备注})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(12, 121)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(991, 390)
        Me.DataGridViewX1.TabIndex = 150
        '
        'Column1
        '
        Me.Column1.HeaderText = "入库单号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 150
        '
        '商品编号
        '
        Me.商品编号.HeaderText = "商品编号"
        Me.商品编号.Name = "商品编号"
        Me.商品编号.ReadOnly = True
        '
        '商品名称
        '
        Me.商品名称.HeaderText = "商品名称"
        Me.商品名称.Name = "商品名称"
        Me.商品名称.ReadOnly = True
        '
        '商品分类
        '
        Me.商品分类.HeaderText = "商品分类"
        Me.商品分类.Name = "商品分类"
        Me.商品分类.ReadOnly = True
        '
        '商品单位
        '
        Me.商品单位.HeaderText = "商品单位"
        Me.商品单位.Name = "商品单位"
        Me.商品单位.ReadOnly = True
        '
        '商品数量
        '
        Me.商品数量.HeaderText = "商品数量"
        Me.商品数量.Name = "商品数量"
        Me.商品数量.ReadOnly = True
        '
        '进货价格
        '
        Me.进货价格.HeaderText = "进货价格"
        Me.进货价格.Name = "进货价格"
        Me.进货价格.ReadOnly = True
        '
        '销售价格
        '
        Me.销售价格.HeaderText = "销售价格"
        Me.销售价格.Name = "销售价格"
        Me.销售价格.ReadOnly = True
        '
        '商品单位来源
        '
        Me.商品单位来源.HeaderText = "商品单位来源"
        Me.商品单位来源.Name = "商品单位来源"
        Me.商品单位来源.ReadOnly = True
        '
        '入库方式
        '
        Me.入库方式.HeaderText = "入库方式"
        Me.入库方式.Name = "入库方式"
        Me.入库方式.ReadOnly = True
        '
        '验收仓库
        '
        Me.验收仓库.HeaderText = "验收仓库"
        Me.验收仓库.Name = "验收仓库"
        Me.验收仓库.ReadOnly = True
        '
        '入库时间
        '
        Me.入库时间.HeaderText = "入库时间"
        Me.入库时间.Name = "入库时间"
        Me.入库时间.ReadOnly = True
        Me.入库时间.Width = 130
        '
        '操作员
        '
        Me.操作员.HeaderText = "操作员"
        Me.操作员.Name = "操作员"
        Me.操作员.ReadOnly = True
        '
        '备注
        '
        Me.备注.HeaderText = "备注"
        Me.备注.Name = "备注"
        Me.备注.ReadOnly = True
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.shangping_text)
        Me.PanelEx2.Controls.Add(Me.DateTime_track1)
        Me.PanelEx2.Controls.Add(Me.DateTime_track)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.Label16)
        Me.PanelEx2.Controls.Add(Me.Label17)
        Me.PanelEx2.Controls.Add(Me.Label20)
        Me.PanelEx2.Controls.Add(Me.Label22)
        Me.PanelEx2.Location = New System.Drawing.Point(12, 46)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(991, 69)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 149
        '
        'shangping_text
        '
        Me.shangping_text.Border.Class = "TextBoxBorder"
        Me.shangping_text.Location = New System.Drawing.Point(469, 25)
        Me.shangping_text.Name = "shangping_text"
        Me.shangping_text.Size = New System.Drawing.Size(163, 21)
        Me.shangping_text.TabIndex = 4
        '
        'DateTime_track1
        '
        '
        '
        '
        Me.DateTime_track1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTime_track1.ButtonDropDown.Visible = True
        Me.DateTime_track1.Location = New System.Drawing.Point(244, 25)
        '
        '
        '
        Me.DateTime_track1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_track1.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTime_track1.MonthCalendar.ClearButtonVisible = True
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTime_track1.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTime_track1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTime_track1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.DateTime_track1.MonthCalendar.TodayButtonVisible = True
        Me.DateTime_track1.Name = "DateTime_track1"
        Me.DateTime_track1.Size = New System.Drawing.Size(113, 21)
        Me.DateTime_track1.TabIndex = 2
        Me.DateTime_track1.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        '
        'DateTime_track
        '
        '
        '
        '
        Me.DateTime_track.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTime_track.ButtonDropDown.Visible = True
        Me.DateTime_track.Location = New System.Drawing.Point(110, 25)
        '
        '
        '
        Me.DateTime_track.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_track.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTime_track.MonthCalendar.ClearButtonVisible = True
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTime_track.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTime_track.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTime_track.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.DateTime_track.MonthCalendar.TodayButtonVisible = True
        Me.DateTime_track.Name = "DateTime_track"
        Me.DateTime_track.Size = New System.Drawing.Size(108, 21)
        Me.DateTime_track.TabIndex = 1
        Me.DateTime_track.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX2.Location = New System.Drawing.Point(804, 23)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(152, 23)
        Me.ButtonX2.TabIndex = 7
        Me.ButtonX2.Text = "导出查询结果Excel"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX1.Location = New System.Drawing.Point(643, 23)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(152, 23)
        Me.ButtonX1.TabIndex = 6
        Me.ButtonX1.Text = "查询"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(87, 29)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "从"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(224, 29)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "到"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(372, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "商品编号或名称："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(26, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 12)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "日期范围："
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Excel文件|*.xls"
        Me.SaveFileDialog1.Title = "保存为"
        '
        'StorageDetails1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1015, 564)
        Me.Controls.Add(Me.xiaoshuo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.jinghuo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SULIANG_MONEY)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StorageDetails1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "商品入库明细表"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.DateTime_track1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTime_track, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents xiaoshuo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents jinghuo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SULIANG_MONEY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 进货价格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 销售价格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品单位来源 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 入库方式 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 验收仓库 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 入库时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents shangping_text As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DateTime_track1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents DateTime_track As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
