<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemberReservation1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MemberReservation1))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.会员姓名 = New System.Windows.Forms.ColumnHeader
        Me.手机号码 = New System.Windows.Forms.ColumnHeader
        Me.预约时间 = New System.Windows.Forms.ColumnHeader
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.服务编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.服务名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.服务员工 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.获得积分 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.服务时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LEAVING_DEAL_TIMES = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ALERT_DATE = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.SHOPPING_GUIDE_ID1 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.CONTENT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label5 = New System.Windows.Forms.Label
        Me.fuwuming = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.EVENT_STATUS = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ALERT_DATE1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.Member_Name = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.Member_Reservation_ID = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.fuwubianhao = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.huiyanleibie = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.bianhao = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.ALERT_DATE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx12.SuspendLayout()
        CType(Me.ALERT_DATE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6副本
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(980, 7)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 137
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources._4副本
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(980, 7)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 136
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox3.Location = New System.Drawing.Point(0, 554)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1012, 10)
        Me.PictureBox3.TabIndex = 135
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1012, 522)
        Me.PictureBox2.TabIndex = 134
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.yuyueguanli
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1012, 36)
        Me.PictureBox1.TabIndex = 133
        Me.PictureBox1.TabStop = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.ButtonX3)
        Me.PanelEx2.Controls.Add(Me.ButtonX8)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX6)
        Me.PanelEx2.Controls.Add(Me.ButtonX7)
        Me.PanelEx2.Location = New System.Drawing.Point(390, 482)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(609, 67)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 267
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(384, 16)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(133, 35)
        Me.ButtonX4.TabIndex = 250
        Me.ButtonX4.Text = "删除预约"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Location = New System.Drawing.Point(430, 439)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(133, 35)
        Me.ButtonX5.TabIndex = 247
        Me.ButtonX5.Text = "删除预约"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(234, 16)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(133, 35)
        Me.ButtonX3.TabIndex = 249
        Me.ButtonX3.Text = "修改预约"
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Location = New System.Drawing.Point(11, 16)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(58, 35)
        Me.ButtonX8.TabIndex = 248
        Me.ButtonX8.Text = "新建预约"
        Me.ButtonX8.Visible = False
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(85, 16)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(133, 35)
        Me.ButtonX2.TabIndex = 248
        Me.ButtonX2.Text = "新建预约"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Location = New System.Drawing.Point(277, 439)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(133, 35)
        Me.ButtonX6.TabIndex = 246
        Me.ButtonX6.Text = "修改预约"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Location = New System.Drawing.Point(131, 439)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(133, 35)
        Me.ButtonX7.TabIndex = 244
        Me.ButtonX7.Text = "新建预约"
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.会员姓名, Me.手机号码, Me.预约时间})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(13, 137)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(367, 412)
        Me.ListViewEx1.TabIndex = 264
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        '会员姓名
        '
        Me.会员姓名.Text = "会员姓名"
        Me.会员姓名.Width = 100
        '
        '手机号码
        '
        Me.手机号码.Text = "手机号码"
        Me.手机号码.Width = 120
        '
        '预约时间
        '
        Me.预约时间.Text = "预约时间"
        Me.预约时间.Width = 140
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.GroupPanel2)
        Me.PanelEx1.Controls.Add(Me.GroupPanel1)
        Me.PanelEx1.Controls.Add(Me.Label12)
        Me.PanelEx1.Location = New System.Drawing.Point(390, 48)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(609, 428)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 265
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.DataGridViewX1)
        Me.GroupPanel2.Location = New System.Drawing.Point(11, 291)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(586, 129)
        '
        '
        '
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
        Me.GroupPanel2.TabIndex = 256
        Me.GroupPanel2.Text = "上次历史消费记录"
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
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.服务编号, Me.服务名称, Me.数量, Me.服务员工, Me.获得积分, Me.服务时间})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(2, 3)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(575, 99)
        Me.DataGridViewX1.TabIndex = 257
        '
        '服务编号
        '
        Me.服务编号.HeaderText = "服务编号"
        Me.服务编号.Name = "服务编号"
        Me.服务编号.ReadOnly = True
        '
        '服务名称
        '
        Me.服务名称.HeaderText = "服务名称"
        Me.服务名称.Name = "服务名称"
        Me.服务名称.ReadOnly = True
        '
        '数量
        '
        Me.数量.HeaderText = "数量"
        Me.数量.Name = "数量"
        Me.数量.ReadOnly = True
        Me.数量.Width = 60
        '
        '服务员工
        '
        Me.服务员工.HeaderText = "服务员工"
        Me.服务员工.Name = "服务员工"
        Me.服务员工.ReadOnly = True
        Me.服务员工.Width = 90
        '
        '获得积分
        '
        Me.获得积分.HeaderText = "获得积分"
        Me.获得积分.Name = "获得积分"
        Me.获得积分.ReadOnly = True
        Me.获得积分.Width = 80
        '
        '服务时间
        '
        Me.服务时间.HeaderText = "服务时间"
        Me.服务时间.Name = "服务时间"
        Me.服务时间.ReadOnly = True
        Me.服务时间.Width = 125
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LEAVING_DEAL_TIMES)
        Me.GroupPanel1.Controls.Add(Me.ALERT_DATE)
        Me.GroupPanel1.Controls.Add(Me.SHOPPING_GUIDE_ID1)
        Me.GroupPanel1.Controls.Add(Me.Label19)
        Me.GroupPanel1.Controls.Add(Me.Label18)
        Me.GroupPanel1.Controls.Add(Me.Button2)
        Me.GroupPanel1.Controls.Add(Me.Button1)
        Me.GroupPanel1.Controls.Add(Me.CONTENT)
        Me.GroupPanel1.Controls.Add(Me.Label2)
        Me.GroupPanel1.Controls.Add(Me.Label21)
        Me.GroupPanel1.Controls.Add(Me.Label20)
        Me.GroupPanel1.Controls.Add(Me.Label4)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX8)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX1)
        Me.GroupPanel1.Controls.Add(Me.Label5)
        Me.GroupPanel1.Controls.Add(Me.fuwuming)
        Me.GroupPanel1.Controls.Add(Me.Label6)
        Me.GroupPanel1.Controls.Add(Me.Label15)
        Me.GroupPanel1.Controls.Add(Me.Label7)
        Me.GroupPanel1.Controls.Add(Me.EVENT_STATUS)
        Me.GroupPanel1.Controls.Add(Me.Label14)
        Me.GroupPanel1.Controls.Add(Me.Label22)
        Me.GroupPanel1.Controls.Add(Me.Label1)
        Me.GroupPanel1.Controls.Add(Me.Label8)
        Me.GroupPanel1.Location = New System.Drawing.Point(11, 6)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(586, 279)
        '
        '
        '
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
        Me.GroupPanel1.TabIndex = 254
        Me.GroupPanel1.Text = "预约登记"
        '
        'LEAVING_DEAL_TIMES
        '
        Me.LEAVING_DEAL_TIMES.DisplayMember = "Text"
        Me.LEAVING_DEAL_TIMES.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LEAVING_DEAL_TIMES.FormattingEnabled = True
        Me.LEAVING_DEAL_TIMES.ItemHeight = 12
        Me.LEAVING_DEAL_TIMES.Location = New System.Drawing.Point(380, 91)
        Me.LEAVING_DEAL_TIMES.Name = "LEAVING_DEAL_TIMES"
        Me.LEAVING_DEAL_TIMES.Size = New System.Drawing.Size(176, 20)
        Me.LEAVING_DEAL_TIMES.TabIndex = 258
        Me.LEAVING_DEAL_TIMES.Visible = False
        '
        'ALERT_DATE
        '
        '
        '
        '
        Me.ALERT_DATE.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ALERT_DATE.ButtonDropDown.Visible = True
        Me.ALERT_DATE.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.ALERT_DATE.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.ALERT_DATE.Location = New System.Drawing.Point(111, 182)
        '
        '
        '
        Me.ALERT_DATE.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ALERT_DATE.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.ALERT_DATE.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ALERT_DATE.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.ALERT_DATE.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.ALERT_DATE.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.ALERT_DATE.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ALERT_DATE.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ALERT_DATE.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.ALERT_DATE.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ALERT_DATE.MonthCalendar.TodayButtonVisible = True
        Me.ALERT_DATE.Name = "ALERT_DATE"
        Me.ALERT_DATE.Size = New System.Drawing.Size(203, 21)
        Me.ALERT_DATE.TabIndex = 257
        Me.ALERT_DATE.Value = New Date(2011, 7, 18, 18, 19, 24, 741)
        '
        'SHOPPING_GUIDE_ID1
        '
        Me.SHOPPING_GUIDE_ID1.DisplayMember = "Text"
        Me.SHOPPING_GUIDE_ID1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SHOPPING_GUIDE_ID1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SHOPPING_GUIDE_ID1.FormattingEnabled = True
        Me.SHOPPING_GUIDE_ID1.ItemHeight = 15
        Me.SHOPPING_GUIDE_ID1.Location = New System.Drawing.Point(111, 91)
        Me.SHOPPING_GUIDE_ID1.Name = "SHOPPING_GUIDE_ID1"
        Me.SHOPPING_GUIDE_ID1.Size = New System.Drawing.Size(169, 21)
        Me.SHOPPING_GUIDE_ID1.TabIndex = 256
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(372, 219)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(137, 12)
        Me.Label19.TabIndex = 254
        Me.Label19.Text = "系统启动时不会再提醒。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(336, 196)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(221, 12)
        Me.Label18.TabIndex = 254
        Me.Label18.Text = "提示：预约状态为[已完成]或[取消]时，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(280, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(46, 19)
        Me.Button2.TabIndex = 240
        Me.Button2.Text = "选择"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(280, 66)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(46, 19)
        Me.Button1.TabIndex = 240
        Me.Button1.Text = "选择"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CONTENT
        '
        Me.CONTENT.Border.Class = "TextBoxBorder"
        Me.CONTENT.Location = New System.Drawing.Point(111, 117)
        Me.CONTENT.Multiline = True
        Me.CONTENT.Name = "CONTENT"
        Me.CONTENT.Size = New System.Drawing.Size(446, 59)
        Me.CONTENT.TabIndex = 240
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 251
        Me.Label2.Text = "服务员工："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(41, 43)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 251
        Me.Label21.Text = "手机号码："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(41, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 251
        Me.Label20.Text = "员会姓名："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "预约服务项目："
        '
        'TextBoxX8
        '
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.Location = New System.Drawing.Point(111, 39)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.Size = New System.Drawing.Size(169, 21)
        Me.TextBoxX8.TabIndex = 239
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Location = New System.Drawing.Point(111, 13)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(216, 21)
        Me.TextBoxX1.TabIndex = 239
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(64, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 248
        Me.Label5.Text = "备注："
        '
        'fuwuming
        '
        Me.fuwuming.Border.Class = "TextBoxBorder"
        Me.fuwuming.Location = New System.Drawing.Point(111, 65)
        Me.fuwuming.Name = "fuwuming"
        Me.fuwuming.Size = New System.Drawing.Size(216, 21)
        Me.fuwuming.TabIndex = 239
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(39, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 249
        Me.Label6.Text = "预约时间："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(51, 235)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 250
        Me.Label15.Text = "操作员："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 211)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 12)
        Me.Label7.TabIndex = 250
        Me.Label7.Text = "预约提醒状态："
        '
        'EVENT_STATUS
        '
        Me.EVENT_STATUS.DisplayMember = "Text"
        Me.EVENT_STATUS.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.EVENT_STATUS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EVENT_STATUS.FormattingEnabled = True
        Me.EVENT_STATUS.ItemHeight = 15
        Me.EVENT_STATUS.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem5, Me.ComboItem4})
        Me.EVENT_STATUS.Location = New System.Drawing.Point(111, 206)
        Me.EVENT_STATUS.Name = "EVENT_STATUS"
        Me.EVENT_STATUS.Size = New System.Drawing.Size(203, 21)
        Me.EVENT_STATUS.TabIndex = 242
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "预约"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "完成"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "取消"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(381, 65)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(185, 12)
        Me.Label14.TabIndex = 253
        Me.Label14.Text = "3、单击下拉列表,选择服务员工；"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(345, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(221, 12)
        Me.Label22.TabIndex = 253
        Me.Label22.Text = "提示：1、单击选择按扭,选择预约会员；"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(381, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 12)
        Me.Label1.TabIndex = 253
        Me.Label1.Text = "2、单击选择按扭,选择预约服务；"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(307, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 259
        Me.Label8.Text = "可消费次数："
        Me.Label8.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(269, 194)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(329, 12)
        Me.Label12.TabIndex = 253
        Me.Label12.Text = "提示：预约状态为[已完成]或[被取消]，系统启动不再提醒。"
        '
        'PanelEx12
        '
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.ButtonFace
        Me.PanelEx12.Controls.Add(Me.ButtonX1)
        Me.PanelEx12.Controls.Add(Me.ALERT_DATE1)
        Me.PanelEx12.Controls.Add(Me.Member_Name)
        Me.PanelEx12.Controls.Add(Me.LabelX2)
        Me.PanelEx12.Controls.Add(Me.LabelX1)
        Me.PanelEx12.Location = New System.Drawing.Point(13, 48)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(367, 83)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.Silver
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 266
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(273, 17)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(80, 51)
        Me.ButtonX1.TabIndex = 242
        Me.ButtonX1.Text = "查询"
        '
        'ALERT_DATE1
        '
        '
        '
        '
        Me.ALERT_DATE1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ALERT_DATE1.ButtonDropDown.Visible = True
        Me.ALERT_DATE1.Location = New System.Drawing.Point(95, 46)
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
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ALERT_DATE1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.ALERT_DATE1.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.ALERT_DATE1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.ALERT_DATE1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.ALERT_DATE1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ALERT_DATE1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.ALERT_DATE1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ALERT_DATE1.MonthCalendar.TodayButtonVisible = True
        Me.ALERT_DATE1.Name = "ALERT_DATE1"
        Me.ALERT_DATE1.Size = New System.Drawing.Size(171, 21)
        Me.ALERT_DATE1.TabIndex = 241
        '
        'Member_Name
        '
        Me.Member_Name.Border.Class = "TextBoxBorder"
        Me.Member_Name.Location = New System.Drawing.Point(95, 17)
        Me.Member_Name.Name = "Member_Name"
        Me.Member_Name.Size = New System.Drawing.Size(171, 21)
        Me.Member_Name.TabIndex = 240
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(20, 45)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(87, 23)
        Me.LabelX2.TabIndex = 239
        Me.LabelX2.Text = "或预约时间："
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(8, 17)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(91, 23)
        Me.LabelX1.TabIndex = 239
        Me.LabelX1.Text = "请输入会员名："
        '
        'Member_Reservation_ID
        '
        Me.Member_Reservation_ID.Border.Class = "TextBoxBorder"
        Me.Member_Reservation_ID.Location = New System.Drawing.Point(714, 536)
        Me.Member_Reservation_ID.Name = "Member_Reservation_ID"
        Me.Member_Reservation_ID.Size = New System.Drawing.Size(85, 21)
        Me.Member_Reservation_ID.TabIndex = 270
        Me.Member_Reservation_ID.Visible = False
        '
        'fuwubianhao
        '
        Me.fuwubianhao.Border.Class = "TextBoxBorder"
        Me.fuwubianhao.Location = New System.Drawing.Point(608, 536)
        Me.fuwubianhao.Name = "fuwubianhao"
        Me.fuwubianhao.Size = New System.Drawing.Size(85, 21)
        Me.fuwubianhao.TabIndex = 271
        Me.fuwubianhao.Visible = False
        '
        'huiyanleibie
        '
        Me.huiyanleibie.Border.Class = "TextBoxBorder"
        Me.huiyanleibie.Location = New System.Drawing.Point(501, 536)
        Me.huiyanleibie.Name = "huiyanleibie"
        Me.huiyanleibie.Size = New System.Drawing.Size(85, 21)
        Me.huiyanleibie.TabIndex = 269
        Me.huiyanleibie.Visible = False
        '
        'bianhao
        '
        Me.bianhao.Border.Class = "TextBoxBorder"
        Me.bianhao.Location = New System.Drawing.Point(399, 536)
        Me.bianhao.Name = "bianhao"
        Me.bianhao.Size = New System.Drawing.Size(85, 21)
        Me.bianhao.TabIndex = 268
        Me.bianhao.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 2400000
        '
        'MemberReservation1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 564)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.Member_Reservation_ID)
        Me.Controls.Add(Me.fuwubianhao)
        Me.Controls.Add(Me.huiyanleibie)
        Me.Controls.Add(Me.bianhao)
        Me.Controls.Add(Me.ListViewEx1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx12)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MemberReservation1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "预约管理"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.ALERT_DATE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx12.ResumeLayout(False)
        CType(Me.ALERT_DATE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents 会员姓名 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 手机号码 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 预约时间 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents 服务编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务员工 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 获得积分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LEAVING_DEAL_TIMES As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ALERT_DATE As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents SHOPPING_GUIDE_ID1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CONTENT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX8 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents fuwuming As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EVENT_STATUS As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PanelEx12 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ALERT_DATE1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Member_Name As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Member_Reservation_ID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents fuwubianhao As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents huiyanleibie As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents bianhao As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
