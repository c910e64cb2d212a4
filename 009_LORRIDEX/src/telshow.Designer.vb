<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class telshow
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
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Label12 = New System.Windows.Forms.Label
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.ALERT_DATE1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimeInput1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.teltNameOrNo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.姓名 = New System.Windows.Forms.ColumnHeader
        Me.电话号码 = New System.Windows.Forms.ColumnHeader
        Me.来电日期 = New System.Windows.Forms.ColumnHeader
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.ALERT_DATE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(203, 92)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(152, 58)
        Me.ButtonX1.TabIndex = 1
        Me.ButtonX1.Text = "删除来电记录"
        '
        'PanelEx6
        '
        Me.PanelEx6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.Controls.Add(Me.Label3)
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1020, 30)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = CType(0, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = CType(8, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(28, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(240, 14)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "当前操作：常用工具>来电记录查询"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.Label12)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Location = New System.Drawing.Point(408, 302)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(566, 235)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 20
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(156, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(245, 12)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "提示：来电记录删除后将不能恢复，请慎用！"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.ALERT_DATE1)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.DateTimeInput1)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.teltNameOrNo)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Location = New System.Drawing.Point(408, 61)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(566, 235)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 21
        '
        'ALERT_DATE1
        '
        '
        '
        '
        Me.ALERT_DATE1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ALERT_DATE1.ButtonDropDown.Visible = True
        Me.ALERT_DATE1.Location = New System.Drawing.Point(135, 117)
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
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = CType(1, DevComponents.DotNetBar.eColorSchemePart)
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = CType(0, DevComponents.DotNetBar.eColorSchemePart)
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = CType(8, DevComponents.DotNetBar.eColorSchemePart)
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.ALERT_DATE1.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.ALERT_DATE1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.ALERT_DATE1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ALERT_DATE1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = CType(52, DevComponents.DotNetBar.eColorSchemePart)
        Me.ALERT_DATE1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.ALERT_DATE1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = CType(51, DevComponents.DotNetBar.eColorSchemePart)
        Me.ALERT_DATE1.MonthCalendar.TodayButtonVisible = True
        Me.ALERT_DATE1.Name = "ALERT_DATE1"
        Me.ALERT_DATE1.Size = New System.Drawing.Size(133, 21)
        Me.ALERT_DATE1.TabIndex = 25
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(34, 120)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(115, 23)
        Me.LabelX2.TabIndex = 30
        Me.LabelX2.Text = "请选择日期范围："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(277, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "到"
        '
        'DateTimeInput1
        '
        '
        '
        '
        Me.DateTimeInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput1.ButtonDropDown.Visible = True
        Me.DateTimeInput1.Location = New System.Drawing.Point(300, 117)
        '
        '
        '
        Me.DateTimeInput1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTimeInput1.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = CType(1, DevComponents.DotNetBar.eColorSchemePart)
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = CType(0, DevComponents.DotNetBar.eColorSchemePart)
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = CType(8, DevComponents.DotNetBar.eColorSchemePart)
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput1.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = CType(52, DevComponents.DotNetBar.eColorSchemePart)
        Me.DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = CType(51, DevComponents.DotNetBar.eColorSchemePart)
        Me.DateTimeInput1.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput1.Name = "DateTimeInput1"
        Me.DateTimeInput1.Size = New System.Drawing.Size(133, 21)
        Me.DateTimeInput1.TabIndex = 28
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(439, 89)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(84, 50)
        Me.ButtonX2.TabIndex = 26
        Me.ButtonX2.Text = "查询"
        '
        'teltNameOrNo
        '
        '
        '
        '
        Me.teltNameOrNo.Border.Class = "TextBoxBorder"
        Me.teltNameOrNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.teltNameOrNo.Location = New System.Drawing.Point(135, 90)
        Me.teltNameOrNo.Name = "teltNameOrNo"
        Me.teltNameOrNo.Size = New System.Drawing.Size(298, 21)
        Me.teltNameOrNo.TabIndex = 23
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(34, 91)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(115, 23)
        Me.LabelX1.TabIndex = 22
        Me.LabelX1.Text = "请输入电话号码："
        '
        'ListViewEx1
        '
        '
        '
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.姓名, Me.电话号码, Me.来电日期})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(31, 61)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(371, 476)
        Me.ListViewEx1.TabIndex = 31
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        '姓名
        '
        Me.姓名.Text = "姓名"
        Me.姓名.Width = 100
        '
        '电话号码
        '
        Me.电话号码.Text = "电话号码"
        Me.电话号码.Width = 120
        '
        '来电日期
        '
        Me.来电日期.Text = "来电日期"
        Me.来电日期.Width = 140
        '
        'telshow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.ListViewEx1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "telshow"
        Me.Size = New System.Drawing.Size(1020, 650)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.ALERT_DATE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeInput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimeInput1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ALERT_DATE1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents teltNameOrNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents 姓名 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 电话号码 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 来电日期 As System.Windows.Forms.ColumnHeader

End Class
