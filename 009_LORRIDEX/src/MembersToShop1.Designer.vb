<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MembersToShop1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MembersToShop1))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Month_1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.year_1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.tishi = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(991, 7)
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
        Me.PictureBox4.Location = New System.Drawing.Point(991, 7)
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
        Me.PictureBox3.Location = New System.Drawing.Point(0, 561)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1023, 10)
        Me.PictureBox3.TabIndex = 130
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1023, 536)
        Me.PictureBox2.TabIndex = 129
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.daodianlu
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1023, 41)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoScroll = True
        Me.PanelEx1.AutoSize = True
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.Controls.Add(Me.PanelEx7)
        Me.PanelEx1.Location = New System.Drawing.Point(9, 55)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1002, 504)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 133
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.Controls.Add(Me.Month_1)
        Me.PanelEx3.Controls.Add(Me.year_1)
        Me.PanelEx3.Controls.Add(Me.Label34)
        Me.PanelEx3.Controls.Add(Me.Label2)
        Me.PanelEx3.Controls.Add(Me.Label4)
        Me.PanelEx3.Controls.Add(Me.Label66)
        Me.PanelEx3.Controls.Add(Me.Label1)
        Me.PanelEx3.Controls.Add(Me.ButtonX2)
        Me.PanelEx3.Location = New System.Drawing.Point(5, 8)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(991, 58)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 87
        '
        'Month_1
        '
        Me.Month_1.DisplayMember = "Text"
        Me.Month_1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Month_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Month_1.FormattingEnabled = True
        Me.Month_1.ItemHeight = 15
        Me.Month_1.Location = New System.Drawing.Point(289, 18)
        Me.Month_1.Name = "Month_1"
        Me.Month_1.Size = New System.Drawing.Size(70, 21)
        Me.Month_1.TabIndex = 97
        '
        'year_1
        '
        Me.year_1.DisplayMember = "Text"
        Me.year_1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.year_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.year_1.FormattingEnabled = True
        Me.year_1.ItemHeight = 15
        Me.year_1.Location = New System.Drawing.Point(138, 18)
        Me.year_1.Name = "year_1"
        Me.year_1.Size = New System.Drawing.Size(124, 21)
        Me.year_1.TabIndex = 98
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(365, 23)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 12)
        Me.Label34.TabIndex = 96
        Me.Label34.Text = "月"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(267, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "年"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(117, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 94
        Me.Label4.Text = "从"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Red
        Me.Label66.Location = New System.Drawing.Point(600, 24)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(269, 12)
        Me.Label66.TabIndex = 61
        Me.Label66.Text = "提示：以下查询信息均为选择时段内的统计信息。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "请选择日期范围："
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(390, 17)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(152, 23)
        Me.ButtonX2.TabIndex = 4
        Me.ButtonX2.Text = "统计"
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.Controls.Add(Me.Label50)
        Me.PanelEx7.Controls.Add(Me.Label49)
        Me.PanelEx7.Controls.Add(Me.Label43)
        Me.PanelEx7.Controls.Add(Me.Label48)
        Me.PanelEx7.Controls.Add(Me.Label42)
        Me.PanelEx7.Controls.Add(Me.Label46)
        Me.PanelEx7.Controls.Add(Me.Label41)
        Me.PanelEx7.Controls.Add(Me.Label45)
        Me.PanelEx7.Controls.Add(Me.Label40)
        Me.PanelEx7.Controls.Add(Me.Label44)
        Me.PanelEx7.Controls.Add(Me.Label39)
        Me.PanelEx7.Controls.Add(Me.Label65)
        Me.PanelEx7.Controls.Add(Me.Label64)
        Me.PanelEx7.Controls.Add(Me.Label63)
        Me.PanelEx7.Controls.Add(Me.Label62)
        Me.PanelEx7.Controls.Add(Me.Label61)
        Me.PanelEx7.Controls.Add(Me.Label60)
        Me.PanelEx7.Controls.Add(Me.Label59)
        Me.PanelEx7.Controls.Add(Me.Label58)
        Me.PanelEx7.Controls.Add(Me.Label57)
        Me.PanelEx7.Controls.Add(Me.Label56)
        Me.PanelEx7.Controls.Add(Me.Label55)
        Me.PanelEx7.Controls.Add(Me.Label54)
        Me.PanelEx7.Controls.Add(Me.Label53)
        Me.PanelEx7.Controls.Add(Me.Label52)
        Me.PanelEx7.Controls.Add(Me.Label38)
        Me.PanelEx7.Controls.Add(Me.Label51)
        Me.PanelEx7.Controls.Add(Me.Label37)
        Me.PanelEx7.Controls.Add(Me.Label67)
        Me.PanelEx7.Controls.Add(Me.Label33)
        Me.PanelEx7.Controls.Add(Me.Label32)
        Me.PanelEx7.Controls.Add(Me.Label18)
        Me.PanelEx7.Controls.Add(Me.Label17)
        Me.PanelEx7.Controls.Add(Me.Label16)
        Me.PanelEx7.Controls.Add(Me.Label15)
        Me.PanelEx7.Controls.Add(Me.Label14)
        Me.PanelEx7.Controls.Add(Me.Label13)
        Me.PanelEx7.Controls.Add(Me.Label12)
        Me.PanelEx7.Controls.Add(Me.Label11)
        Me.PanelEx7.Controls.Add(Me.Label10)
        Me.PanelEx7.Controls.Add(Me.Label7)
        Me.PanelEx7.Controls.Add(Me.Label6)
        Me.PanelEx7.Controls.Add(Me.Label5)
        Me.PanelEx7.Controls.Add(Me.Panel12)
        Me.PanelEx7.Controls.Add(Me.Panel11)
        Me.PanelEx7.Controls.Add(Me.Panel10)
        Me.PanelEx7.Controls.Add(Me.Panel9)
        Me.PanelEx7.Controls.Add(Me.Panel8)
        Me.PanelEx7.Controls.Add(Me.Panel7)
        Me.PanelEx7.Controls.Add(Me.Panel6)
        Me.PanelEx7.Controls.Add(Me.Panel5)
        Me.PanelEx7.Controls.Add(Me.Panel4)
        Me.PanelEx7.Controls.Add(Me.Panel3)
        Me.PanelEx7.Controls.Add(Me.Panel2)
        Me.PanelEx7.Controls.Add(Me.Panel1)
        Me.PanelEx7.Controls.Add(Me.PictureBox6)
        Me.PanelEx7.Location = New System.Drawing.Point(5, 72)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(991, 427)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 88
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.White
        Me.Label67.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label67.Location = New System.Drawing.Point(654, 66)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(93, 16)
        Me.Label67.TabIndex = 81
        Me.Label67.Text = "单位（月）"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label33.Location = New System.Drawing.Point(552, 66)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 16)
        Me.Label33.TabIndex = 81
        Me.Label33.Text = "2011(年度)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.White
        Me.Label32.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label32.Location = New System.Drawing.Point(305, 23)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(135, 24)
        Me.Label32.TabIndex = 81
        Me.Label32.Text = "会员到店率"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(619, 348)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 14)
        Me.Label18.TabIndex = 79
        Me.Label18.Text = "0%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(566, 348)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 14)
        Me.Label17.TabIndex = 79
        Me.Label17.Text = "0%"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(517, 348)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 14)
        Me.Label16.TabIndex = 79
        Me.Label16.Text = "0%"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(470, 348)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 14)
        Me.Label15.TabIndex = 79
        Me.Label15.Text = "0%"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(428, 348)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 14)
        Me.Label14.TabIndex = 79
        Me.Label14.Text = "0%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(382, 348)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 14)
        Me.Label13.TabIndex = 79
        Me.Label13.Text = "0%"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(335, 348)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 14)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "0%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(289, 348)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 14)
        Me.Label11.TabIndex = 79
        Me.Label11.Text = "0%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(241, 348)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 14)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "0%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(194, 348)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 14)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "0%"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(146, 348)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 14)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "0%"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(97, 348)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 14)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "0%"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel12.Location = New System.Drawing.Point(626, 367)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(32, 2)
        Me.Panel12.TabIndex = 78
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel11.Location = New System.Drawing.Point(574, 367)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(32, 2)
        Me.Panel11.TabIndex = 783
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel10.Location = New System.Drawing.Point(524, 367)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(32, 2)
        Me.Panel10.TabIndex = 78
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel9.Location = New System.Drawing.Point(479, 367)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(32, 2)
        Me.Panel9.TabIndex = 78
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel8.Location = New System.Drawing.Point(436, 367)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(32, 2)
        Me.Panel8.TabIndex = 78
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel7.Location = New System.Drawing.Point(391, 367)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(32, 2)
        Me.Panel7.TabIndex = 78
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel6.Location = New System.Drawing.Point(345, 367)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(32, 2)
        Me.Panel6.TabIndex = 78
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(298, 367)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(32, 2)
        Me.Panel5.TabIndex = 78
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel4.Location = New System.Drawing.Point(249, 367)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(32, 2)
        Me.Panel4.TabIndex = 78
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(201, 367)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(32, 2)
        Me.Panel3.TabIndex = 78
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel2.Location = New System.Drawing.Point(153, 367)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(32, 2)
        Me.Panel2.TabIndex = 78
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(108, 367)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(32, 2)
        Me.Panel1.TabIndex = 78
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources._33
        Me.PictureBox6.InitialImage = Nothing
        Me.PictureBox6.Location = New System.Drawing.Point(48, 20)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(706, 388)
        Me.PictureBox6.TabIndex = 77
        Me.PictureBox6.TabStop = False
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.tishi.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tishi.Location = New System.Drawing.Point(265, 39)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(457, 14)
        Me.tishi.TabIndex = 270
        Me.tishi.Text = "对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label50.Location = New System.Drawing.Point(794, 325)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(89, 12)
        Me.Label50.TabIndex = 802
        Me.Label50.Text = "十二月到店数："
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label49.Location = New System.Drawing.Point(794, 300)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(89, 12)
        Me.Label49.TabIndex = 803
        Me.Label49.Text = "十一月到店数："
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label43.Location = New System.Drawing.Point(794, 178)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(77, 12)
        Me.Label43.TabIndex = 804
        Me.Label43.Text = "六月到店数："
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label48.Location = New System.Drawing.Point(794, 275)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 12)
        Me.Label48.TabIndex = 801
        Me.Label48.Text = "十月到店数："
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label42.Location = New System.Drawing.Point(794, 153)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 12)
        Me.Label42.TabIndex = 798
        Me.Label42.Text = "五月到店数："
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label46.Location = New System.Drawing.Point(794, 250)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(77, 12)
        Me.Label46.TabIndex = 799
        Me.Label46.Text = "九月到店数："
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label41.Location = New System.Drawing.Point(794, 128)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(77, 12)
        Me.Label41.TabIndex = 800
        Me.Label41.Text = "四月到店数："
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label45.Location = New System.Drawing.Point(794, 225)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 12)
        Me.Label45.TabIndex = 809
        Me.Label45.Text = "八月到店数："
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label40.Location = New System.Drawing.Point(794, 103)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 12)
        Me.Label40.TabIndex = 810
        Me.Label40.Text = "三月到店数："
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label44.Location = New System.Drawing.Point(794, 200)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(77, 12)
        Me.Label44.TabIndex = 811
        Me.Label44.Text = "七月到店数："
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label39.Location = New System.Drawing.Point(794, 78)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(77, 12)
        Me.Label39.TabIndex = 808
        Me.Label39.Text = "二月到店数："
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label65.Location = New System.Drawing.Point(902, 380)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 12)
        Me.Label65.TabIndex = 805
        Me.Label65.Text = "0 人"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label64.Location = New System.Drawing.Point(902, 356)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 12)
        Me.Label64.TabIndex = 806
        Me.Label64.Text = "0 人"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label63.Location = New System.Drawing.Point(888, 325)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(29, 12)
        Me.Label63.TabIndex = 807
        Me.Label63.Text = "0 人"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label62.Location = New System.Drawing.Point(888, 300)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(29, 12)
        Me.Label62.TabIndex = 788
        Me.Label62.Text = "0 人"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label61.Location = New System.Drawing.Point(888, 275)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(29, 12)
        Me.Label61.TabIndex = 789
        Me.Label61.Text = "0 人"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label60.Location = New System.Drawing.Point(888, 250)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(29, 12)
        Me.Label60.TabIndex = 790
        Me.Label60.Text = "0 人"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label59.Location = New System.Drawing.Point(888, 225)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 12)
        Me.Label59.TabIndex = 787
        Me.Label59.Text = "0 人"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label58.Location = New System.Drawing.Point(888, 200)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(29, 12)
        Me.Label58.TabIndex = 784
        Me.Label58.Text = "0 人"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label57.Location = New System.Drawing.Point(888, 178)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(29, 12)
        Me.Label57.TabIndex = 785
        Me.Label57.Text = "0 人"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label56.Location = New System.Drawing.Point(888, 153)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(29, 12)
        Me.Label56.TabIndex = 786
        Me.Label56.Text = "0 人"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label55.Location = New System.Drawing.Point(888, 128)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(29, 12)
        Me.Label55.TabIndex = 795
        Me.Label55.Text = "0 人"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label54.Location = New System.Drawing.Point(888, 103)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(29, 12)
        Me.Label54.TabIndex = 796
        Me.Label54.Text = "0 人"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label53.Location = New System.Drawing.Point(888, 78)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(29, 12)
        Me.Label53.TabIndex = 797
        Me.Label53.Text = "0 人"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(888, 53)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 12)
        Me.Label52.TabIndex = 794
        Me.Label52.Text = "0 人"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label38.Location = New System.Drawing.Point(794, 53)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(77, 12)
        Me.Label38.TabIndex = 791
        Me.Label38.Text = "一月到店数："
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label51.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label51.Location = New System.Drawing.Point(763, 378)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(142, 14)
        Me.Label51.TabIndex = 792
        Me.Label51.Text = "截止月份注册总数："
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label37.Location = New System.Drawing.Point(763, 356)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(142, 14)
        Me.Label37.TabIndex = 793
        Me.Label37.Text = "每月总到店会员数："
        '
        'MembersToShop1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1023, 571)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.tishi)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MembersToShop1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "会员到店率"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Month_1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents year_1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents tishi As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
End Class
