<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LaiDian
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Me.starDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.EndDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.会员编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        CType(Me.starDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'starDate
        '
        Me.starDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.starDate.ButtonDropDown.Visible = True
        Me.starDate.Location = New System.Drawing.Point(72, 11)
        Me.starDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.starDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.starDate.MonthCalendar.ClearButtonVisible = True
        Me.starDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.starDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.starDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.starDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.starDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.starDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.starDate.MonthCalendar.DisplayMonth = New Date(2010, 12, 1, 0, 0, 0, 0)
        Me.starDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.starDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.starDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.CalendarCommandsBackground2
        Me.starDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.starDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CalendarCommandsBackground
        Me.starDate.MonthCalendar.TodayButtonVisible = True
        Me.starDate.Name = "starDate"
        Me.starDate.Size = New System.Drawing.Size(133, 21)
        Me.starDate.TabIndex = 0
        '
        'EndDate
        '
        Me.EndDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndDate.ButtonDropDown.Visible = True
        Me.EndDate.Location = New System.Drawing.Point(296, 13)
        Me.EndDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.EndDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.EndDate.MonthCalendar.ClearButtonVisible = True
        Me.EndDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndDate.MonthCalendar.DisplayMonth = New Date(2010, 12, 1, 0, 0, 0, 0)
        Me.EndDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.EndDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.EndDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.CalendarCommandsBackground2
        Me.EndDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CalendarCommandsBackground
        Me.EndDate.MonthCalendar.TodayButtonVisible = True
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(150, 21)
        Me.EndDate.TabIndex = 0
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
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.会员编号})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(2, 40)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(526, 258)
        Me.DataGridViewX1.TabIndex = 16
        '
        'Column1
        '
        Me.Column1.HeaderText = "来电号码"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 200
        '
        '会员编号
        '
        Me.会员编号.HeaderText = "来电时间"
        Me.会员编号.Name = "会员编号"
        Me.会员编号.ReadOnly = True
        Me.会员编号.Width = 300
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(5, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 17
        Me.LabelX1.Text = "开始时间："
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(230, 13)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 17
        Me.LabelX2.Text = "结束时间："
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(453, 11)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX1.TabIndex = 18
        Me.ButtonX1.Text = "确定"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(232, 307)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(78, 23)
        Me.ButtonX2.TabIndex = 19
        Me.ButtonX2.Text = "关闭"
        '
        'LaiDian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 340)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.starDate)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Controls.Add(Me.EndDate)
        Me.Controls.Add(Me.LabelX2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "LaiDian"
        Me.Text = "来电显示"
        CType(Me.starDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents starDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents EndDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会员编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
End Class
