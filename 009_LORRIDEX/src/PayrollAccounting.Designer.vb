<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayrollAccounting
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
        Dim DataGridViewCellStyleS As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.DateTime_track1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.DateTime_track = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.起始日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.终止日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.员工编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.员工姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.基本工资 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.附加工资 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.充值提成 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品销售提成 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.服务消费提成 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.实发工资总额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.操作员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PanelEx6.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.DateTime_track1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTime_track, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'PanelEx6
        Me.PanelEx6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.Controls.Add(Me.Label4)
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
        Me.PanelEx6.TabIndex = 127
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(28, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(210, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "当前操作：员工管理>工资核算"
        'DataGridViewX1
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.AllowUserToOrderColumns = True
        Me.DataGridViewX1.AllowUserToResizeRows = False
        DataGridViewCellStyleS.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyleS.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyleS
        Me.DataGridViewX1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.起始日期, Me.终止日期, Me.员工编号, Me.员工姓名, Me.基本工资, Me.附加工资, Me.充值提成, Me.商品销售提成, Me.服务消费提成, Me.实发工资总额, Me.操作员})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(14, 111)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(991, 456)
        Me.DataGridViewX1.TabIndex = 133
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.DateTime_track1)
        Me.PanelEx2.Controls.Add(Me.DateTime_track)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.Label16)
        Me.PanelEx2.Controls.Add(Me.Label17)
        Me.PanelEx2.Controls.Add(Me.Label22)
        Me.PanelEx2.Location = New System.Drawing.Point(14, 36)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(991, 69)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 132
        'DateTime_track1
        Me.DateTime_track1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTime_track1.ButtonDropDown.Visible = True
        Me.DateTime_track1.Location = New System.Drawing.Point(244, 25)
        Me.DateTime_track1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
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
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTime_track1.MonthCalendar.TodayButtonVisible = True
        Me.DateTime_track1.Name = "DateTime_track1"
        Me.DateTime_track1.Size = New System.Drawing.Size(113, 21)
        Me.DateTime_track1.TabIndex = 2
        Me.DateTime_track1.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'DateTime_track
        Me.DateTime_track.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTime_track.ButtonDropDown.Visible = True
        Me.DateTime_track.Location = New System.Drawing.Point(110, 25)
        Me.DateTime_track.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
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
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTime_track.MonthCalendar.TodayButtonVisible = True
        Me.DateTime_track.Name = "DateTime_track"
        Me.DateTime_track.Size = New System.Drawing.Size(108, 21)
        Me.DateTime_track.TabIndex = 1
        Me.DateTime_track.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'ButtonX4
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(861, 13)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(55, 45)
        Me.ButtonX4.TabIndex = 7
        Me.ButtonX4.Text = "打印"
        'ButtonX3
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(922, 13)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(56, 45)
        Me.ButtonX3.TabIndex = 7
        Me.ButtonX3.Text = "计算器"
        'ButtonX2
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(533, 24)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(152, 23)
        Me.ButtonX2.TabIndex = 7
        Me.ButtonX2.Text = "导出工资结果Excel"
        'ButtonX1
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(372, 24)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(152, 23)
        Me.ButtonX1.TabIndex = 6
        Me.ButtonX1.Text = "工资生成"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(87, 29)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "从"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(224, 29)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "到"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(26, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 12)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "日期范围："
        'LabelX2
        Me.LabelX2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(31, 573)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(330, 21)
        Me.LabelX2.TabIndex = 237
        Me.LabelX2.Text = "提示：如果附加工资前加""—""号，表示是扣除款项。"
        '起始日期
        Me.起始日期.HeaderText = "起始日期"
        Me.起始日期.Name = "起始日期"
        Me.起始日期.ReadOnly = True
        Me.起始日期.Width = 130
        '终止日期
        Me.终止日期.HeaderText = "终止日期"
        Me.终止日期.Name = "终止日期"
        Me.终止日期.ReadOnly = True
        Me.终止日期.Width = 130
        '员工编号
        Me.员工编号.HeaderText = "员工编号"
        Me.员工编号.Name = "员工编号"
        Me.员工编号.ReadOnly = True
        '员工姓名
        Me.员工姓名.HeaderText = "员工姓名"
        Me.员工姓名.Name = "员工姓名"
        Me.员工姓名.ReadOnly = True
        '基本工资
        Me.基本工资.HeaderText = "基本工资"
        Me.基本工资.Name = "基本工资"
        Me.基本工资.ReadOnly = True
        Me.基本工资.Width = 105
        '附加工资
        Me.附加工资.HeaderText = "附加工资"
        Me.附加工资.Name = "附加工资"
        Me.附加工资.ReadOnly = True
        Me.附加工资.Width = 105
        '充值提成
        Me.充值提成.HeaderText = "充值提成"
        Me.充值提成.Name = "充值提成"
        Me.充值提成.ReadOnly = True
        Me.充值提成.Width = 105
        '商品销售提成
        Me.商品销售提成.HeaderText = "商品销售提成"
        Me.商品销售提成.Name = "商品销售提成"
        Me.商品销售提成.ReadOnly = True
        '服务消费提成
        Me.服务消费提成.HeaderText = "服务消费提成"
        Me.服务消费提成.Name = "服务消费提成"
        Me.服务消费提成.ReadOnly = True
        '实发工资总额
        Me.实发工资总额.HeaderText = "实发工资总额"
        Me.实发工资总额.Name = "实发工资总额"
        Me.实发工资总额.ReadOnly = True
        Me.实发工资总额.Width = 113
        '操作员
        Me.操作员.HeaderText = "操作员"
        Me.操作员.Name = "操作员"
        Me.操作员.ReadOnly = True
        'SaveFileDialog1
        Me.SaveFileDialog1.Filter = "Excel文件|*.xls"
        Me.SaveFileDialog1.Title = "保存为"
        'PayrollAccounting
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "PayrollAccounting"
        Me.Size = New System.Drawing.Size(1020, 650)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.DateTime_track1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTime_track, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DateTime_track1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents DateTime_track As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents 起始日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 终止日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 员工编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 员工姓名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 基本工资 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 附加工资 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 充值提成 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品销售提成 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务消费提成 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 实发工资总额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

End Class
