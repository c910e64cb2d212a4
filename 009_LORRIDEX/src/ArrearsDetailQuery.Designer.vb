<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArrearsDetailQuery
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
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.日期 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.会员编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.会员姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.欠款金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支付欠款 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.找零欠款 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.充入会员卡 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.员工编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.员工姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.操作员 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.zhaoling_1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.zhifu_1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.zhifu = New System.Windows.Forms.Label()
        Me.qiankuan_1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xianshi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.congru = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.shangping_text1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.DateTime_track1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.DateTime_track = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PanelEx6.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.DateTime_track1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTime_track, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(28, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(285, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "当前操作：会员统计>会员支付欠款明细表"
        '
        'PanelEx6
        '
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
        Me.PanelEx6.TabIndex = 130
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.AllowUserToOrderColumns = True
        Me.DataGridViewX1.AllowUserToResizeRows = False
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewX1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.日期, Me.会员编号, Me.会员姓名, Me.欠款金额, Me.支付欠款, Me.找零欠款, Me.充入会员卡, Me.员工编号, Me.员工姓名, Me.备注, Me.操作员})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(15, 121)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(991, 377)
        Me.DataGridViewX1.TabIndex = 169
        '
        'Column1
        '
        Me.Column1.HeaderText = "流水号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 110
        '
        '日期
        '
        Me.日期.HeaderText = "日期"
        Me.日期.Name = "日期"
        Me.日期.ReadOnly = True
        Me.日期.Width = 120
        '
        '会员编号
        '
        Me.会员编号.HeaderText = "会员编号"
        Me.会员编号.Name = "会员编号"
        Me.会员编号.ReadOnly = True
        '
        '会员姓名
        '
        Me.会员姓名.HeaderText = "会员姓名"
        Me.会员姓名.Name = "会员姓名"
        Me.会员姓名.ReadOnly = True
        '
        '欠款金额
        '
        Me.欠款金额.HeaderText = "欠款金额"
        Me.欠款金额.Name = "欠款金额"
        Me.欠款金额.ReadOnly = True
        '
        '支付欠款
        '
        Me.支付欠款.HeaderText = "支付欠款"
        Me.支付欠款.Name = "支付欠款"
        Me.支付欠款.ReadOnly = True
        '
        '找零欠款
        '
        Me.找零欠款.HeaderText = "找零欠款"
        Me.找零欠款.Name = "找零欠款"
        Me.找零欠款.ReadOnly = True
        '
        '充入会员卡
        '
        Me.充入会员卡.HeaderText = "充入会员卡"
        Me.充入会员卡.Name = "充入会员卡"
        Me.充入会员卡.ReadOnly = True
        '
        '员工编号
        '
        Me.员工编号.HeaderText = "员工编号"
        Me.员工编号.Name = "员工编号"
        Me.员工编号.ReadOnly = True
        '
        '员工姓名
        '
        Me.员工姓名.HeaderText = "员工姓名"
        Me.员工姓名.Name = "员工姓名"
        Me.员工姓名.ReadOnly = True
        '
        '备注
        '
        Me.备注.HeaderText = "备注"
        Me.备注.Name = "备注"
        Me.备注.ReadOnly = True
        '
        '操作员
        '
        Me.操作员.HeaderText = "操作员"
        Me.操作员.Name = "操作员"
        Me.操作员.ReadOnly = True
        '
        'zhaoling_1
        '
        Me.zhaoling_1.Border.Class = "TextBoxBorder"
        Me.zhaoling_1.Location = New System.Drawing.Point(118, 531)
        Me.zhaoling_1.Name = "zhaoling_1"
        Me.zhaoling_1.ReadOnly = True
        Me.zhaoling_1.Size = New System.Drawing.Size(134, 21)
        Me.zhaoling_1.TabIndex = 163
        Me.zhaoling_1.Text = "0"
        '
        'zhifu_1
        '
        Me.zhifu_1.Border.Class = "TextBoxBorder"
        Me.zhifu_1.Location = New System.Drawing.Point(658, 504)
        Me.zhifu_1.Name = "zhifu_1"
        Me.zhifu_1.ReadOnly = True
        Me.zhifu_1.Size = New System.Drawing.Size(142, 21)
        Me.zhifu_1.TabIndex = 164
        Me.zhifu_1.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(31, 536)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 12)
        Me.Label7.TabIndex = 160
        Me.Label7.Text = "找零欠款余额："
        '
        'zhifu
        '
        Me.zhifu.AutoSize = True
        Me.zhifu.Location = New System.Drawing.Point(557, 509)
        Me.zhifu.Name = "zhifu"
        Me.zhifu.Size = New System.Drawing.Size(101, 12)
        Me.zhifu.TabIndex = 159
        Me.zhifu.Text = "支付欠款总金额："
        '
        'qiankuan_1
        '
        Me.qiankuan_1.Border.Class = "TextBoxBorder"
        Me.qiankuan_1.Location = New System.Drawing.Point(390, 504)
        Me.qiankuan_1.Name = "qiankuan_1"
        Me.qiankuan_1.ReadOnly = True
        Me.qiankuan_1.Size = New System.Drawing.Size(142, 21)
        Me.qiankuan_1.TabIndex = 167
        Me.qiankuan_1.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(289, 509)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 12)
        Me.Label5.TabIndex = 157
        Me.Label5.Text = "欠款合计总金额："
        '
        'xianshi
        '
        Me.xianshi.Border.Class = "TextBoxBorder"
        Me.xianshi.Location = New System.Drawing.Point(118, 503)
        Me.xianshi.Name = "xianshi"
        Me.xianshi.ReadOnly = True
        Me.xianshi.Size = New System.Drawing.Size(134, 21)
        Me.xianshi.TabIndex = 166
        Me.xianshi.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 509)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 161
        Me.Label3.Text = "查询记录条数："
        '
        'congru
        '
        Me.congru.Border.Class = "TextBoxBorder"
        Me.congru.Location = New System.Drawing.Point(390, 532)
        Me.congru.Name = "congru"
        Me.congru.ReadOnly = True
        Me.congru.Size = New System.Drawing.Size(142, 21)
        Me.congru.TabIndex = 165
        Me.congru.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(277, 536)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 12)
        Me.Label14.TabIndex = 162
        Me.Label14.Text = "充入会员卡总金额："
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.shangping_text1)
        Me.PanelEx2.Controls.Add(Me.DateTime_track1)
        Me.PanelEx2.Controls.Add(Me.DateTime_track)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.Label16)
        Me.PanelEx2.Controls.Add(Me.Label17)
        Me.PanelEx2.Controls.Add(Me.Label20)
        Me.PanelEx2.Controls.Add(Me.Label22)
        Me.PanelEx2.Location = New System.Drawing.Point(15, 47)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(991, 69)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 156
        '
        'shangping_text1
        '
        Me.shangping_text1.Border.Class = "TextBoxBorder"
        Me.shangping_text1.Location = New System.Drawing.Point(555, 25)
        Me.shangping_text1.Name = "shangping_text1"
        Me.shangping_text1.Size = New System.Drawing.Size(163, 21)
        Me.shangping_text1.TabIndex = 4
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
        '
        '
        '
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
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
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
        '
        '
        '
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
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTime_track.MonthCalendar.TodayButtonVisible = True
        Me.DateTime_track.Name = "DateTime_track"
        Me.DateTime_track.Size = New System.Drawing.Size(108, 21)
        Me.DateTime_track.TabIndex = 1
        Me.DateTime_track.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(838, 23)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(118, 23)
        Me.ButtonX2.TabIndex = 7
        Me.ButtonX2.Text = "导出查询结果Excel"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(726, 23)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(103, 23)
        Me.ButtonX1.TabIndex = 6
        Me.ButtonX1.Text = "统计"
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
        Me.Label20.Size = New System.Drawing.Size(185, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "会员编号/姓名或员工编号/姓名："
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
        'ArrearsDetailQuery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Controls.Add(Me.zhaoling_1)
        Me.Controls.Add(Me.zhifu_1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.zhifu)
        Me.Controls.Add(Me.qiankuan_1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.xianshi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.congru)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "ArrearsDetailQuery"
        Me.Size = New System.Drawing.Size(1020, 600)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.DateTime_track1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTime_track, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents zhaoling_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents zhifu_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents zhifu As System.Windows.Forms.Label
    Friend WithEvents qiankuan_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents xianshi As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents congru As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents shangping_text1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DateTime_track1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents DateTime_track As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会员编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会员姓名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 欠款金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支付欠款 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 找零欠款 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 充入会员卡 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 员工编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 员工姓名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
