<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestSetup1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TestSetup1))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ListViewEx5 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX17 = New DevComponents.DotNetBar.ButtonX()
        Me.PRODUCT_GROUP_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.SGROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RGROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.NGROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelEx13 = New DevComponents.DotNetBar.PanelEx()
        Me.ComboBoxEx2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX()
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tishi = New System.Windows.Forms.Label()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelEx13.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(949, 7)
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
        Me.PictureBox4.Location = New System.Drawing.Point(949, 7)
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
        Me.PictureBox3.Location = New System.Drawing.Point(0, 535)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(980, 10)
        Me.PictureBox3.TabIndex = 130
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(980, 510)
        Me.PictureBox2.TabIndex = 129
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.pifuceshishezhi
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(980, 41)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'ListViewEx5
        '
        Me.ListViewEx5.Border.Class = "ListViewBorder"
        Me.ListViewEx5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListViewEx5.FullRowSelect = True
        Me.ListViewEx5.GridLines = True
        Me.ListViewEx5.Location = New System.Drawing.Point(647, 118)
        Me.ListViewEx5.Name = "ListViewEx5"
        Me.ListViewEx5.Size = New System.Drawing.Size(323, 415)
        Me.ListViewEx5.TabIndex = 138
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
        Me.GroupBox2.Controls.Add(Me.TextBoxX2)
        Me.GroupBox2.Controls.Add(Me.TextBoxX1)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Location = New System.Drawing.Point(233, 297)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(395, 234)
        Me.GroupBox2.TabIndex = 137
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
        'TextBoxX2
        '
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX2.Location = New System.Drawing.Point(32, 211)
        Me.TextBoxX2.MaxLength = 30
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(63, 21)
        Me.TextBoxX2.TabIndex = 134
        Me.TextBoxX2.Visible = False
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
        Me.GroupBox1.Location = New System.Drawing.Point(233, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 225)
        Me.GroupBox1.TabIndex = 136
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
        Me.PanelEx13.Location = New System.Drawing.Point(647, 54)
        Me.PanelEx13.Name = "PanelEx13"
        Me.PanelEx13.Size = New System.Drawing.Size(323, 58)
        Me.PanelEx13.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx13.Style.BackColor1.Color = System.Drawing.Color.Silver
        Me.PanelEx13.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx13.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx13.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx13.Style.GradientAngle = 90
        Me.PanelEx13.TabIndex = 135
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
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(12, 54)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(203, 477)
        Me.ListViewEx1.TabIndex = 133
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "测试分类列表"
        Me.ColumnHeader1.Width = 170
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.tishi.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tishi.Location = New System.Drawing.Point(230, 37)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(457, 14)
        Me.tishi.TabIndex = 268
        Me.tishi.Text = "对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！"
        '
        'TestSetup1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 545)
        Me.Controls.Add(Me.PanelEx13)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tishi)
        Me.Controls.Add(Me.ListViewEx5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ListViewEx1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TestSetup1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "皮肤测试设置"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelEx13.ResumeLayout(False)
        Me.PanelEx13.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListViewEx5 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonX15 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX16 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX17 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PRODUCT_GROUP_ID As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SGROUP_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RGROUP_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NGROUP_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GROUP_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelEx13 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ComboBoxEx2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ButtonX14 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tishi As System.Windows.Forms.Label
End Class
