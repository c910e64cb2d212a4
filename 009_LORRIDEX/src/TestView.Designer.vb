<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestView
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
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX
        Me.cheshilr = New System.Windows.Forms.CheckedListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ListViewEx3 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.baocun = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.shanchu = New DevComponents.DotNetBar.ButtonX
        Me.tianjia = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.SHOPPING_GUIDE_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.SuspendLayout()
        'GroupPanel2
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.TextBoxX1)
        Me.GroupPanel2.Controls.Add(Me.ButtonX8)
        Me.GroupPanel2.Controls.Add(Me.ButtonX10)
        Me.GroupPanel2.Controls.Add(Me.cheshilr)
        Me.GroupPanel2.Controls.Add(Me.GroupBox2)
        Me.GroupPanel2.Controls.Add(Me.GroupBox3)
        Me.GroupPanel2.Controls.Add(Me.GroupBox1)
        Me.GroupPanel2.Controls.Add(Me.baocun)
        Me.GroupPanel2.Controls.Add(Me.ButtonX7)
        Me.GroupPanel2.Controls.Add(Me.ButtonX6)
        Me.GroupPanel2.Controls.Add(Me.shanchu)
        Me.GroupPanel2.Controls.Add(Me.tianjia)
        Me.GroupPanel2.Location = New System.Drawing.Point(10, 247)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(980, 386)
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.TabIndex = 92
        Me.GroupPanel2.Text = "测试内容修改"
        'TextBoxX1
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Location = New System.Drawing.Point(500, 251)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(49, 21)
        Me.TextBoxX1.TabIndex = 100
        Me.TextBoxX1.Visible = False
        'ButtonX8
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX8.Location = New System.Drawing.Point(199, 155)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(59, 32)
        Me.ButtonX8.TabIndex = 102
        Me.ButtonX8.Text = "全 选"
        'ButtonX10
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX10.Location = New System.Drawing.Point(905, 181)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(63, 33)
        Me.ButtonX10.TabIndex = 101
        Me.ButtonX10.Text = "修改内容"
        'cheshilr
        Me.cheshilr.FormattingEnabled = True
        Me.cheshilr.Location = New System.Drawing.Point(271, 25)
        Me.cheshilr.Name = "cheshilr"
        Me.cheshilr.Size = New System.Drawing.Size(217, 324)
        Me.cheshilr.TabIndex = 90
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.ListViewEx3)
        Me.GroupBox2.Location = New System.Drawing.Point(575, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(323, 350)
        Me.GroupBox2.TabIndex = 100
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "所选测试结果"
        'ListViewEx3
        Me.ListViewEx3.Border.Class = "ListViewBorder"
        Me.ListViewEx3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader9, Me.ColumnHeader1})
        Me.ListViewEx3.FullRowSelect = True
        Me.ListViewEx3.GridLines = True
        Me.ListViewEx3.Location = New System.Drawing.Point(6, 20)
        Me.ListViewEx3.Name = "ListViewEx3"
        Me.ListViewEx3.Size = New System.Drawing.Size(311, 324)
        Me.ListViewEx3.TabIndex = 24
        Me.ListViewEx3.UseCompatibleStateImageBehavior = False
        Me.ListViewEx3.View = System.Windows.Forms.View.Details
        'ColumnHeader3
        Me.ColumnHeader3.Width = 0
        'ColumnHeader9
        Me.ColumnHeader9.Text = "测试分类"
        Me.ColumnHeader9.Width = 110
        'ColumnHeader1
        Me.ColumnHeader1.Text = "测试内容"
        Me.ColumnHeader1.Width = 176
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.ListViewEx1)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(186, 352)
        Me.GroupBox3.TabIndex = 100
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "分类"
        'ListViewEx1
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(6, 21)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(174, 325)
        Me.ListViewEx1.TabIndex = 102
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        'ColumnHeader2
        Me.ColumnHeader2.Text = "测试分类"
        Me.ColumnHeader2.Width = 149
        'GroupBox1
        Me.GroupBox1.Location = New System.Drawing.Point(264, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 350)
        Me.GroupBox1.TabIndex = 100
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "测试内容"
        'baocun
        Me.baocun.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.baocun.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.baocun.Location = New System.Drawing.Point(905, 131)
        Me.baocun.Name = "baocun"
        Me.baocun.Size = New System.Drawing.Size(63, 33)
        Me.baocun.TabIndex = 97
        Me.baocun.Text = "全部保存"
        'ButtonX7
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX7.Location = New System.Drawing.Point(199, 203)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(59, 32)
        Me.ButtonX7.TabIndex = 95
        Me.ButtonX7.Text = "取消全选"
        'ButtonX6
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX6.Location = New System.Drawing.Point(905, 230)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(63, 33)
        Me.ButtonX6.TabIndex = 94
        Me.ButtonX6.Text = "清除全部"
        'shanchu
        Me.shanchu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.shanchu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.shanchu.Location = New System.Drawing.Point(499, 203)
        Me.shanchu.Name = "shanchu"
        Me.shanchu.Size = New System.Drawing.Size(71, 32)
        Me.shanchu.TabIndex = 93
        Me.shanchu.Text = "清除结果"
        'tianjia
        Me.tianjia.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.tianjia.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.tianjia.Location = New System.Drawing.Point(499, 155)
        Me.tianjia.Name = "tianjia"
        Me.tianjia.Size = New System.Drawing.Size(71, 32)
        Me.tianjia.TabIndex = 92
        Me.tianjia.Text = "添加到结果"
        'GroupPanel1
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.TextBox2)
        Me.GroupPanel1.Location = New System.Drawing.Point(338, 66)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(323, 175)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabIndex = 94
        Me.GroupPanel1.Text = "总结内容查看"
        'TextBox2
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(310, 145)
        Me.TextBox2.TabIndex = 1
        'GroupPanel4
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.TextBox3)
        Me.GroupPanel4.Location = New System.Drawing.Point(666, 66)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(323, 175)
        Me.GroupPanel4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLeftWidth = 1
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRightWidth = 1
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel4.TabIndex = 95
        Me.GroupPanel4.Text = "总结内容填写"
        'TextBox3
        Me.TextBox3.Location = New System.Drawing.Point(3, 3)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(311, 145)
        Me.TextBox3.TabIndex = 1
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Location = New System.Drawing.Point(-3, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1006, 65)
        Me.Panel1.TabIndex = 96
        'LabelX1
        Me.LabelX1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(479, 24)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(141, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "皮肤测试查看"
        'LabelX2
        Me.LabelX2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(399, 25)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(87, 23)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "皮肤测"
        'GroupPanel5
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.TextBox1)
        Me.GroupPanel5.Location = New System.Drawing.Point(10, 66)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(323, 175)
        Me.GroupPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderBottomWidth = 1
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel5.TabIndex = 97
        Me.GroupPanel5.Text = "已测试内容查看"
        'TextBox1
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(311, 145)
        Me.TextBox1.TabIndex = 1
        'CheckBoxX1
        Me.CheckBoxX1.Location = New System.Drawing.Point(856, 638)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(127, 23)
        Me.CheckBoxX1.TabIndex = 98
        Me.CheckBoxX1.Text = "同时删除保存记录"
        'LabelX3
        Me.LabelX3.ForeColor = System.Drawing.Color.Red
        Me.LabelX3.Location = New System.Drawing.Point(7, 645)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(548, 23)
        Me.LabelX3.TabIndex = 99
        Me.LabelX3.Text = "提示：如果清除时勾选了""同时删除保存记录""，除了清除屏幕上选择内容外还会清除已保存记录！"
        'SHOPPING_GUIDE_ID
        Me.SHOPPING_GUIDE_ID.DisplayMember = "Text"
        Me.SHOPPING_GUIDE_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SHOPPING_GUIDE_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SHOPPING_GUIDE_ID.FormattingEnabled = True
        Me.SHOPPING_GUIDE_ID.ItemHeight = 15
        Me.SHOPPING_GUIDE_ID.Location = New System.Drawing.Point(646, 639)
        Me.SHOPPING_GUIDE_ID.Name = "SHOPPING_GUIDE_ID"
        Me.SHOPPING_GUIDE_ID.Size = New System.Drawing.Size(186, 21)
        Me.SHOPPING_GUIDE_ID.TabIndex = 100
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(586, 644)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 101
        Me.Label5.Text = "测试人员："
        'TestView
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 669)
        Me.Controls.Add(Me.SHOPPING_GUIDE_ID)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.CheckBoxX1)
        Me.Controls.Add(Me.GroupPanel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupPanel4)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel2)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TestView"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "皮肤测试查看/修改/删除"
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.GroupPanel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cheshilr As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListViewEx3 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents baocun As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents shanchu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tianjia As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SHOPPING_GUIDE_ID As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
