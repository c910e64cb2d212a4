<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Birthday1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Birthday1))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Context = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label9 = New System.Windows.Forms.Label
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.SyZS = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.操作员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.DateDay = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem13 = New DevComponents.Editors.ComboItem
        Me.ComboItem14 = New DevComponents.Editors.ComboItem
        Me.ComboItem15 = New DevComponents.Editors.ComboItem
        Me.ComboItem16 = New DevComponents.Editors.ComboItem
        Me.ComboItem17 = New DevComponents.Editors.ComboItem
        Me.ComboItem18 = New DevComponents.Editors.ComboItem
        Me.ComboItem19 = New DevComponents.Editors.ComboItem
        Me.ComboItem20 = New DevComponents.Editors.ComboItem
        Me.ComboItem21 = New DevComponents.Editors.ComboItem
        Me.ComboItem22 = New DevComponents.Editors.ComboItem
        Me.ComboItem23 = New DevComponents.Editors.ComboItem
        Me.ComboItem24 = New DevComponents.Editors.ComboItem
        Me.ComboItem25 = New DevComponents.Editors.ComboItem
        Me.ComboItem26 = New DevComponents.Editors.ComboItem
        Me.ComboItem27 = New DevComponents.Editors.ComboItem
        Me.ComboItem28 = New DevComponents.Editors.ComboItem
        Me.ComboItem29 = New DevComponents.Editors.ComboItem
        Me.ComboItem30 = New DevComponents.Editors.ComboItem
        Me.ComboItem31 = New DevComponents.Editors.ComboItem
        Me.ComboItem32 = New DevComponents.Editors.ComboItem
        Me.ComboItem33 = New DevComponents.Editors.ComboItem
        Me.ComboItem34 = New DevComponents.Editors.ComboItem
        Me.ComboItem35 = New DevComponents.Editors.ComboItem
        Me.ComboItem36 = New DevComponents.Editors.ComboItem
        Me.ComboItem37 = New DevComponents.Editors.ComboItem
        Me.ComboItem38 = New DevComponents.Editors.ComboItem
        Me.ComboItem39 = New DevComponents.Editors.ComboItem
        Me.ComboItem40 = New DevComponents.Editors.ComboItem
        Me.ComboItem41 = New DevComponents.Editors.ComboItem
        Me.ComboItem42 = New DevComponents.Editors.ComboItem
        Me.ComboItem43 = New DevComponents.Editors.ComboItem
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.DateMonth = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.ComboItem7 = New DevComponents.Editors.ComboItem
        Me.ComboItem8 = New DevComponents.Editors.ComboItem
        Me.ComboItem9 = New DevComponents.Editors.ComboItem
        Me.ComboItem10 = New DevComponents.Editors.ComboItem
        Me.ComboItem11 = New DevComponents.Editors.ComboItem
        Me.ComboItem12 = New DevComponents.Editors.ComboItem
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(973, 7)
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
        Me.PictureBox4.Location = New System.Drawing.Point(973, 7)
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
        Me.PictureBox3.Location = New System.Drawing.Point(0, 500)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1004, 10)
        Me.PictureBox3.TabIndex = 130
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1004, 469)
        Me.PictureBox2.TabIndex = 129
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.huiyuanshengru
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1004, 41)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.Context)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.SyZS)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.Label10)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.Label6)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Location = New System.Drawing.Point(12, 325)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(981, 168)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 134
        Me.PanelEx2.Text = "PanelEx2"
        '
        'Context
        '
        Me.Context.Border.Class = "TextBoxBorder"
        Me.Context.Location = New System.Drawing.Point(12, 23)
        Me.Context.Multiline = True
        Me.Context.Name = "Context"
        Me.Context.Size = New System.Drawing.Size(597, 124)
        Me.Context.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(630, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "还剩文字数"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(632, 124)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(187, 23)
        Me.ButtonX4.TabIndex = 8
        Me.ButtonX4.Text = "发送祝福短信"
        '
        'SyZS
        '
        Me.SyZS.AutoSize = True
        Me.SyZS.Location = New System.Drawing.Point(694, 103)
        Me.SyZS.Name = "SyZS"
        Me.SyZS.Size = New System.Drawing.Size(17, 12)
        Me.SyZS.TabIndex = 22
        Me.SyZS.Text = "62"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(630, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(149, 12)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "1)每条短信最大文字数：62"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(630, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(329, 12)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "3)短信内容严禁发送""黄赌毒""等违反国家规定及安全的字符。"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(630, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(269, 12)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "2)查询结果中填写了手机号的会员才能收到短信。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(630, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 12)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "提示："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "短信内容："
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.DataGridViewX1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.DateDay)
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Controls.Add(Me.DateMonth)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Location = New System.Drawing.Point(12, 46)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(981, 273)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 133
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
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.Column1, Me.操作员})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(0, 64)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(981, 209)
        Me.DataGridViewX1.TabIndex = 6
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "会员卡号"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "会员姓名"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "固定电话"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "手机"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "电子邮箱"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 180
        '
        'Column1
        '
        Me.Column1.HeaderText = "用户生日"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 120
        '
        '操作员
        '
        Me.操作员.HeaderText = "地址"
        Me.操作员.Name = "操作员"
        Me.操作员.ReadOnly = True
        Me.操作员.Width = 200
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(439, 23)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(187, 23)
        Me.ButtonX2.TabIndex = 4
        Me.ButtonX2.Text = "查询本月生日会员"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(246, 23)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(187, 23)
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "查询指定日期生日会员"
        '
        'DateDay
        '
        Me.DateDay.DisplayMember = "Text"
        Me.DateDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.DateDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DateDay.FormattingEnabled = True
        Me.DateDay.ItemHeight = 15
        Me.DateDay.Items.AddRange(New Object() {Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16, Me.ComboItem17, Me.ComboItem18, Me.ComboItem19, Me.ComboItem20, Me.ComboItem21, Me.ComboItem22, Me.ComboItem23, Me.ComboItem24, Me.ComboItem25, Me.ComboItem26, Me.ComboItem27, Me.ComboItem28, Me.ComboItem29, Me.ComboItem30, Me.ComboItem31, Me.ComboItem32, Me.ComboItem33, Me.ComboItem34, Me.ComboItem35, Me.ComboItem36, Me.ComboItem37, Me.ComboItem38, Me.ComboItem39, Me.ComboItem40, Me.ComboItem41, Me.ComboItem42, Me.ComboItem43})
        Me.DateDay.Location = New System.Drawing.Point(132, 25)
        Me.DateDay.Name = "DateDay"
        Me.DateDay.Size = New System.Drawing.Size(51, 21)
        Me.DateDay.TabIndex = 2
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "1"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "2"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "3"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "4"
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "5"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "6"
        '
        'ComboItem19
        '
        Me.ComboItem19.Text = "7"
        '
        'ComboItem20
        '
        Me.ComboItem20.Text = "8"
        '
        'ComboItem21
        '
        Me.ComboItem21.Text = "9"
        '
        'ComboItem22
        '
        Me.ComboItem22.Text = "10"
        '
        'ComboItem23
        '
        Me.ComboItem23.Text = "11"
        '
        'ComboItem24
        '
        Me.ComboItem24.Text = "12"
        '
        'ComboItem25
        '
        Me.ComboItem25.Text = "13"
        '
        'ComboItem26
        '
        Me.ComboItem26.Text = "14"
        '
        'ComboItem27
        '
        Me.ComboItem27.Text = "15"
        '
        'ComboItem28
        '
        Me.ComboItem28.Text = "16"
        '
        'ComboItem29
        '
        Me.ComboItem29.Text = "17"
        '
        'ComboItem30
        '
        Me.ComboItem30.Text = "18"
        '
        'ComboItem31
        '
        Me.ComboItem31.Text = "19"
        '
        'ComboItem32
        '
        Me.ComboItem32.Text = "20"
        '
        'ComboItem33
        '
        Me.ComboItem33.Text = "21"
        '
        'ComboItem34
        '
        Me.ComboItem34.Text = "22"
        '
        'ComboItem35
        '
        Me.ComboItem35.Text = "23"
        '
        'ComboItem36
        '
        Me.ComboItem36.Text = "24"
        '
        'ComboItem37
        '
        Me.ComboItem37.Text = "25"
        '
        'ComboItem38
        '
        Me.ComboItem38.Text = "26"
        '
        'ComboItem39
        '
        Me.ComboItem39.Text = "27"
        '
        'ComboItem40
        '
        Me.ComboItem40.Text = "28"
        '
        'ComboItem41
        '
        Me.ComboItem41.Text = "29"
        '
        'ComboItem42
        '
        Me.ComboItem42.Text = "30"
        '
        'ComboItem43
        '
        Me.ComboItem43.Text = "31"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(632, 23)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(187, 23)
        Me.ButtonX3.TabIndex = 5
        Me.ButtonX3.Text = "导出查询结果Excel"
        '
        'DateMonth
        '
        Me.DateMonth.DisplayMember = "Text"
        Me.DateMonth.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.DateMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DateMonth.FormattingEnabled = True
        Me.DateMonth.ItemHeight = 15
        Me.DateMonth.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4, Me.ComboItem5, Me.ComboItem6, Me.ComboItem7, Me.ComboItem8, Me.ComboItem9, Me.ComboItem10, Me.ComboItem11, Me.ComboItem12})
        Me.DateMonth.Location = New System.Drawing.Point(59, 25)
        Me.DateMonth.Name = "DateMonth"
        Me.DateMonth.Size = New System.Drawing.Size(51, 21)
        Me.DateMonth.TabIndex = 1
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "1"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "2"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "3"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "4"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "5"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "6"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "7"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "8"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "9"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "10"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "11"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "12"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(184, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "日"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(114, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "月"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "生日"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Excel文件|*.xls"
        Me.SaveFileDialog1.Title = "保存为"
        '
        'Birthday1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 510)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Birthday1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "会员生日提醒"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Context As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SyZS As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DateDay As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem21 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem22 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem23 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem24 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem25 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem26 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem27 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem28 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem29 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem30 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem31 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem32 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem33 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem34 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem35 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem36 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem37 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem38 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem39 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem40 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem41 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem42 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem43 As DevComponents.Editors.ComboItem
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DateMonth As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
