<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestSetup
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
        Me.components = New System.ComponentModel.Container
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.ListViewEx5 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX17 = New DevComponents.DotNetBar.ButtonX
        Me.PRODUCT_GROUP_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.SGROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.Label5 = New System.Windows.Forms.Label
        Me.RGROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.NGROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelEx13 = New DevComponents.DotNetBar.PanelEx
        Me.ComboBoxEx2 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Label29 = New System.Windows.Forms.Label
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tishi = New System.Windows.Forms.Label
        Me.PanelEx6.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelEx13.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx6
        '
        Me.PanelEx6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.Controls.Add(Me.tishi)
        Me.PanelEx6.Controls.Add(Me.Label3)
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
        Me.PanelEx6.TabIndex = 21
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
        Me.Label3.Text = "当前操作：系统设置>皮肤测试设置"
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 1
        Me.TabControl1.Size = New System.Drawing.Size(1020, 570)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005
        Me.TabControl1.TabIndex = 22
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1020, 545)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        Me.TabControlPanel1.Text = "商品分类设置"
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoScroll = True
        Me.PanelEx1.AutoSize = True
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.ListViewEx5)
        Me.PanelEx1.Controls.Add(Me.GroupBox2)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.PanelEx13)
        Me.PanelEx1.Controls.Add(Me.TextBoxX2)
        Me.PanelEx1.Controls.Add(Me.ListViewEx1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1018, 543)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'ListViewEx5
        '
        Me.ListViewEx5.Border.Class = "ListViewBorder"
        Me.ListViewEx5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListViewEx5.FullRowSelect = True
        Me.ListViewEx5.GridLines = True
        Me.ListViewEx5.Location = New System.Drawing.Point(665, 80)
        Me.ListViewEx5.Name = "ListViewEx5"
        Me.ListViewEx5.Size = New System.Drawing.Size(323, 415)
        Me.ListViewEx5.TabIndex = 52
        Me.ListViewEx5.UseCompatibleStateImageBehavior = False
        Me.ListViewEx5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "测试分类"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "测试内容"
        Me.ColumnHeader5.Width = 180
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonX15)
        Me.GroupBox2.Controls.Add(Me.ButtonX16)
        Me.GroupBox2.Controls.Add(Me.ButtonX17)
        Me.GroupBox2.Controls.Add(Me.PRODUCT_GROUP_ID)
        Me.GroupBox2.Controls.Add(Me.TextBoxX1)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Location = New System.Drawing.Point(251, 259)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(395, 234)
        Me.GroupBox2.TabIndex = 50
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "测试内容设置"
        '
        'ButtonX15
        '
        Me.ButtonX15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX15.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX15.Location = New System.Drawing.Point(259, 170)
        Me.ButtonX15.Name = "ButtonX15"
        Me.ButtonX15.Size = New System.Drawing.Size(102, 35)
        Me.ButtonX15.TabIndex = 47
        Me.ButtonX15.Text = "删除内容"
        '
        'ButtonX16
        '
        Me.ButtonX16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX16.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX16.Location = New System.Drawing.Point(146, 170)
        Me.ButtonX16.Name = "ButtonX16"
        Me.ButtonX16.Size = New System.Drawing.Size(102, 35)
        Me.ButtonX16.TabIndex = 48
        Me.ButtonX16.Text = "修改内容"
        '
        'ButtonX17
        '
        Me.ButtonX17.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX17.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX17.Location = New System.Drawing.Point(34, 170)
        Me.ButtonX17.Name = "ButtonX17"
        Me.ButtonX17.Size = New System.Drawing.Size(99, 35)
        Me.ButtonX17.TabIndex = 49
        Me.ButtonX17.Text = "添加内容"
        '
        'PRODUCT_GROUP_ID
        '
        Me.PRODUCT_GROUP_ID.DisplayMember = "Text"
        Me.PRODUCT_GROUP_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.PRODUCT_GROUP_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PRODUCT_GROUP_ID.FormattingEnabled = True
        Me.PRODUCT_GROUP_ID.ItemHeight = 15
        Me.PRODUCT_GROUP_ID.Location = New System.Drawing.Point(103, 47)
        Me.PRODUCT_GROUP_ID.Name = "PRODUCT_GROUP_ID"
        Me.PRODUCT_GROUP_ID.Size = New System.Drawing.Size(254, 21)
        Me.PRODUCT_GROUP_ID.TabIndex = 46
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX1.Location = New System.Drawing.Point(103, 81)
        Me.TextBoxX1.MaxLength = 30
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(254, 21)
        Me.TextBoxX1.TabIndex = 45
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(36, 86)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 12)
        Me.Label30.TabIndex = 44
        Me.Label30.Text = "测试内容："
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(36, 51)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 12)
        Me.Label31.TabIndex = 43
        Me.Label31.Text = "测试类别："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonX3)
        Me.GroupBox1.Controls.Add(Me.SGROUP_NAME)
        Me.GroupBox1.Controls.Add(Me.ButtonX2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.RGROUP_NAME)
        Me.GroupBox1.Controls.Add(Me.ButtonX1)
        Me.GroupBox1.Controls.Add(Me.NGROUP_NAME)
        Me.GroupBox1.Controls.Add(Me.GROUP_NAME)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(251, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 225)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "测试分类设置"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(281, 177)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(86, 23)
        Me.ButtonX3.TabIndex = 8
        Me.ButtonX3.Text = "删除分类"
        '
        'SGROUP_NAME
        '
        Me.SGROUP_NAME.Border.Class = "TextBoxBorder"
        Me.SGROUP_NAME.Location = New System.Drawing.Point(108, 178)
        Me.SGROUP_NAME.Name = "SGROUP_NAME"
        Me.SGROUP_NAME.ReadOnly = True
        Me.SGROUP_NAME.Size = New System.Drawing.Size(165, 21)
        Me.SGROUP_NAME.TabIndex = 7
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(281, 95)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(86, 50)
        Me.ButtonX2.TabIndex = 6
        Me.ButtonX2.Text = "修改分类"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(31, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "被选中分类："
        '
        'RGROUP_NAME
        '
        Me.RGROUP_NAME.Border.Class = "TextBoxBorder"
        Me.RGROUP_NAME.Location = New System.Drawing.Point(108, 95)
        Me.RGROUP_NAME.Name = "RGROUP_NAME"
        Me.RGROUP_NAME.ReadOnly = True
        Me.RGROUP_NAME.Size = New System.Drawing.Size(165, 21)
        Me.RGROUP_NAME.TabIndex = 4
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(281, 34)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(86, 23)
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "新建分类"
        '
        'NGROUP_NAME
        '
        Me.NGROUP_NAME.Border.Class = "TextBoxBorder"
        Me.NGROUP_NAME.Location = New System.Drawing.Point(108, 122)
        Me.NGROUP_NAME.MaxLength = 30
        Me.NGROUP_NAME.Name = "NGROUP_NAME"
        Me.NGROUP_NAME.Size = New System.Drawing.Size(165, 21)
        Me.NGROUP_NAME.TabIndex = 5
        '
        'GROUP_NAME
        '
        Me.GROUP_NAME.Border.Class = "TextBoxBorder"
        Me.GROUP_NAME.Location = New System.Drawing.Point(108, 35)
        Me.GROUP_NAME.MaxLength = 30
        Me.GROUP_NAME.Name = "GROUP_NAME"
        Me.GROUP_NAME.Size = New System.Drawing.Size(165, 21)
        Me.GROUP_NAME.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "测试分类原名："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "测试分类名："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "测试分类名："
        '
        'PanelEx13
        '
        Me.PanelEx13.CanvasColor = System.Drawing.SystemColors.ButtonFace
        Me.PanelEx13.Controls.Add(Me.ComboBoxEx2)
        Me.PanelEx13.Controls.Add(Me.Label29)
        Me.PanelEx13.Controls.Add(Me.ButtonX14)
        Me.PanelEx13.Location = New System.Drawing.Point(665, 16)
        Me.PanelEx13.Name = "PanelEx13"
        Me.PanelEx13.Size = New System.Drawing.Size(323, 58)
        Me.PanelEx13.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx13.Style.BackColor1.Color = System.Drawing.Color.Silver
        Me.PanelEx13.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx13.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx13.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx13.Style.GradientAngle = 90
        Me.PanelEx13.TabIndex = 47
        '
        'ComboBoxEx2
        '
        Me.ComboBoxEx2.DisplayMember = "Text"
        Me.ComboBoxEx2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx2.FormattingEnabled = True
        Me.ComboBoxEx2.ItemHeight = 15
        Me.ComboBoxEx2.Location = New System.Drawing.Point(75, 18)
        Me.ComboBoxEx2.Name = "ComboBoxEx2"
        Me.ComboBoxEx2.Size = New System.Drawing.Size(154, 21)
        Me.ComboBoxEx2.TabIndex = 44
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(13, 23)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 12)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "测试类别："
        '
        'ButtonX14
        '
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX14.Location = New System.Drawing.Point(235, 18)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Size = New System.Drawing.Size(75, 23)
        Me.ButtonX14.TabIndex = 2
        Me.ButtonX14.Text = "查询内容"
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX2.Location = New System.Drawing.Point(251, 505)
        Me.TextBoxX2.MaxLength = 30
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(63, 21)
        Me.TextBoxX2.TabIndex = 45
        Me.TextBoxX2.Visible = False
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(30, 16)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(203, 477)
        Me.ListViewEx1.TabIndex = 1
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "测试分类列表"
        Me.ColumnHeader1.Width = 170
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "测试分类设置"
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.Red
        Me.tishi.Location = New System.Drawing.Point(421, 7)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(586, 16)
        Me.tishi.TabIndex = 245
        Me.tishi.Text = "对不起！该功能只针对付费用户，您是免费版用户不能对皮肤测试进行操作！"
        '
        'TestSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "TestSetup"
        Me.Size = New System.Drawing.Size(1020, 600)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelEx13.ResumeLayout(False)
        Me.PanelEx13.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SGROUP_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RGROUP_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents NGROUP_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GROUP_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx13 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ComboBoxEx2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ButtonX14 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PRODUCT_GROUP_ID As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ButtonX15 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX16 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX17 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ListViewEx5 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tishi As System.Windows.Forms.Label

End Class
