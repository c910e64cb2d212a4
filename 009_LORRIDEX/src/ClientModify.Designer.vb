<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientModify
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
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.HUIFANG_DATE = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.renwu = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem7 = New DevComponents.Editors.ComboItem
        Me.ComboItem8 = New DevComponents.Editors.ComboItem
        Me.ComboItem9 = New DevComponents.Editors.ComboItem
        Me.ComboItem13 = New DevComponents.Editors.ComboItem
        Me.ComboItem14 = New DevComponents.Editors.ComboItem
        Me.ComboItem15 = New DevComponents.Editors.ComboItem
        Me.ComboItem16 = New DevComponents.Editors.ComboItem
        Me.ComboItem18 = New DevComponents.Editors.ComboItem
        Me.ComboItem17 = New DevComponents.Editors.ComboItem
        Me.zhuangtai = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ComboItem10 = New DevComponents.Editors.ComboItem
        Me.ComboItem11 = New DevComponents.Editors.ComboItem
        Me.ComboItem12 = New DevComponents.Editors.ComboItem
        Me.jieguo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.COMMENT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.renyuan = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.huifang = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        CType(Me.HUIFANG_DATE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(329, 382)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(129, 32)
        Me.ButtonX2.TabIndex = 93
        Me.ButtonX2.Text = "清 除"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(179, 382)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(129, 32)
        Me.ButtonX1.TabIndex = 92
        Me.ButtonX1.Text = "修 改"
        '
        'HUIFANG_DATE
        '
        '
        '
        '
        Me.HUIFANG_DATE.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.HUIFANG_DATE.ButtonDropDown.Visible = True
        Me.HUIFANG_DATE.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.HUIFANG_DATE.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.HUIFANG_DATE.Location = New System.Drawing.Point(322, 38)
        '
        '
        '
        Me.HUIFANG_DATE.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.HUIFANG_DATE.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.HUIFANG_DATE.MonthCalendar.ClearButtonVisible = True
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.HUIFANG_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.HUIFANG_DATE.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.HUIFANG_DATE.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.HUIFANG_DATE.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.HUIFANG_DATE.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.HUIFANG_DATE.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.HUIFANG_DATE.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.HUIFANG_DATE.MonthCalendar.TodayButtonVisible = True
        Me.HUIFANG_DATE.Name = "HUIFANG_DATE"
        Me.HUIFANG_DATE.Size = New System.Drawing.Size(189, 21)
        Me.HUIFANG_DATE.TabIndex = 91
        '
        'renwu
        '
        Me.renwu.DisplayMember = "Text"
        Me.renwu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.renwu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.renwu.FormattingEnabled = True
        Me.renwu.ItemHeight = 15
        Me.renwu.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8, Me.ComboItem9, Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16, Me.ComboItem18, Me.ComboItem17})
        Me.renwu.Location = New System.Drawing.Point(100, 130)
        Me.renwu.Name = "renwu"
        Me.renwu.Size = New System.Drawing.Size(143, 21)
        Me.renwu.TabIndex = 86
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "<空>"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "咨询"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "通知"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "回访"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "调查"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "关怀"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "提醒"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "销售"
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "其它"
        '
        'zhuangtai
        '
        Me.zhuangtai.DisplayMember = "Text"
        Me.zhuangtai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.zhuangtai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.zhuangtai.FormattingEnabled = True
        Me.zhuangtai.ItemHeight = 15
        Me.zhuangtai.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem10, Me.ComboItem11, Me.ComboItem12})
        Me.zhuangtai.Location = New System.Drawing.Point(594, 285)
        Me.zhuangtai.Name = "zhuangtai"
        Me.zhuangtai.Size = New System.Drawing.Size(159, 21)
        Me.zhuangtai.TabIndex = 87
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "<空>"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "进行中"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "完成"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "成功"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "失败"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "其它"
        '
        'jieguo
        '
        Me.jieguo.Border.Class = "TextBoxBorder"
        Me.jieguo.Location = New System.Drawing.Point(100, 281)
        Me.jieguo.Multiline = True
        Me.jieguo.Name = "jieguo"
        Me.jieguo.Size = New System.Drawing.Size(330, 57)
        Me.jieguo.TabIndex = 89
        '
        'COMMENT
        '
        Me.COMMENT.Border.Class = "TextBoxBorder"
        Me.COMMENT.Location = New System.Drawing.Point(100, 163)
        Me.COMMENT.Multiline = True
        Me.COMMENT.Name = "COMMENT"
        Me.COMMENT.Size = New System.Drawing.Size(653, 107)
        Me.COMMENT.TabIndex = 90
        '
        'TextBoxX4
        '
        Me.TextBoxX4.Border.Class = "TextBoxBorder"
        Me.TextBoxX4.Enabled = False
        Me.TextBoxX4.Location = New System.Drawing.Point(594, 314)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(159, 21)
        Me.TextBoxX4.TabIndex = 88
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.renyuan)
        Me.GroupPanel2.Controls.Add(Me.Label1)
        Me.GroupPanel2.Controls.Add(Me.huifang)
        Me.GroupPanel2.Controls.Add(Me.HUIFANG_DATE)
        Me.GroupPanel2.Controls.Add(Me.Label18)
        Me.GroupPanel2.Controls.Add(Me.Label17)
        Me.GroupPanel2.Controls.Add(Me.Label16)
        Me.GroupPanel2.Controls.Add(Me.Label14)
        Me.GroupPanel2.Controls.Add(Me.Label13)
        Me.GroupPanel2.Controls.Add(Me.Label12)
        Me.GroupPanel2.Controls.Add(Me.Label6)
        Me.GroupPanel2.Location = New System.Drawing.Point(10, 70)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(772, 298)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.TabIndex = 94
        Me.GroupPanel2.Text = "回访登记"
        '
        'renyuan
        '
        Me.renyuan.DisplayMember = "Text"
        Me.renyuan.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.renyuan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.renyuan.FormattingEnabled = True
        Me.renyuan.ItemHeight = 15
        Me.renyuan.Items.AddRange(New Object() {Me.ComboItem4, Me.ComboItem5, Me.ComboItem6})
        Me.renyuan.Location = New System.Drawing.Point(600, 38)
        Me.renyuan.Name = "renyuan"
        Me.renyuan.Size = New System.Drawing.Size(140, 21)
        Me.renyuan.TabIndex = 61
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "男"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "女"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(536, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "回访人员："
        '
        'huifang
        '
        Me.huifang.Border.Class = "TextBoxBorder"
        Me.huifang.Location = New System.Drawing.Point(87, 6)
        Me.huifang.MaxLength = 50
        Me.huifang.Name = "huifang"
        Me.huifang.Size = New System.Drawing.Size(653, 21)
        Me.huifang.TabIndex = 56
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(521, 228)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "操作员："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(509, 199)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "回访状态："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(253, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "回访时间："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(17, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "回访结果："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(41, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "详细："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(17, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "任务类型："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(42, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "标题："
        '
        'LabelX1
        '
        Me.LabelX1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(377, 27)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(140, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "客户回访修改"
        '
        'LabelX2
        '
        Me.LabelX2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(316, 27)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(71, 23)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "皮肤测"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Location = New System.Drawing.Point(-10, -8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(810, 65)
        Me.Panel1.TabIndex = 97
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(474, 382)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(129, 32)
        Me.ButtonX3.TabIndex = 93
        Me.ButtonX3.Text = "关 闭"
        '
        'ClientModify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 427)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.renwu)
        Me.Controls.Add(Me.zhuangtai)
        Me.Controls.Add(Me.jieguo)
        Me.Controls.Add(Me.COMMENT)
        Me.Controls.Add(Me.TextBoxX4)
        Me.Controls.Add(Me.GroupPanel2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClientModify"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "客户回访修改"
        CType(Me.HUIFANG_DATE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents HUIFANG_DATE As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents renwu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents zhuangtai As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents jieguo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents COMMENT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents renyuan As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents huifang As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
End Class
