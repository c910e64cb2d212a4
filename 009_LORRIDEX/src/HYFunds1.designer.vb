Partial Class HYFunds1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HYFunds1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.taocanqiaokuan = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.danqiankuan = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.zhuangtailan = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.DataGridViewX5 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PRODUCT_INFO1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PRODUCT_GROUP1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewX6 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx
        Me.zengsonglei = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.ButtonX17 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX18 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX19 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.zengsongchaxun = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.DataGridViewX4 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Product_Info_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GROUP_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.PRODUCT_NO1 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.DataGridViewX3 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.销售单价 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PRODUCT_INFO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PRODUCT_GROUP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewX2 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.折扣 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx
        Me.taocanlei = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx
        Me.taocanchaxun = New System.Windows.Forms.TextBox
        Me.tishi = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.员工ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx
        Me.yuangong = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.qiankuan_1 = New DevComponents.Editors.DoubleInput
        Me.BALANCE1 = New DevComponents.Editors.DoubleInput
        Me.Check = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.BONUS1 = New DevComponents.Editors.IntegerInput
        Me.kazhuanfuwu_1 = New DevComponents.Editors.DoubleInput
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.BONUS_Money1 = New DevComponents.Editors.DoubleInput
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.shishoutaocan = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.Label26 = New System.Windows.Forms.Label
        Me.taochanzong = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label17 = New System.Windows.Forms.Label
        Me.taocaancishu = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Owe_Money = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.SHOPPING_GUIDE_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.COMMENT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label8 = New System.Windows.Forms.Label
        Me.zengsongjinge = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DEAL_TIMES_Money = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LEAVING_DEAL_TIMES = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.BONUS_Money = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.BONUS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.BALANCE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SHISHOU_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.CheckPrint = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Label15 = New System.Windows.Forms.Label
        Me.CurrOP = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Consume_MemberInfo1 = New LORRIDEX.Consume_MemberInfo
        Me.Consume_Search1 = New LORRIDEX.Consume_Search
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelEx2.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.DataGridViewX5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx10.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.DataGridViewX4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.DataGridViewX3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx7.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx9.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.qiankuan_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BALANCE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BONUS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kazhuanfuwu_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BONUS_Money1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'taocanqiaokuan
        '
        '
        '
        '
        Me.taocanqiaokuan.Border.Class = "TextBoxBorder"
        Me.taocanqiaokuan.Location = New System.Drawing.Point(71, 609)
        Me.taocanqiaokuan.Name = "taocanqiaokuan"
        Me.taocanqiaokuan.ReadOnly = True
        Me.taocanqiaokuan.Size = New System.Drawing.Size(55, 21)
        Me.taocanqiaokuan.TabIndex = 93
        Me.taocanqiaokuan.Text = "0"
        Me.taocanqiaokuan.Visible = False
        '
        'danqiankuan
        '
        '
        '
        '
        Me.danqiankuan.Border.Class = "TextBoxBorder"
        Me.danqiankuan.Location = New System.Drawing.Point(10, 609)
        Me.danqiankuan.Name = "danqiankuan"
        Me.danqiankuan.ReadOnly = True
        Me.danqiankuan.Size = New System.Drawing.Size(55, 21)
        Me.danqiankuan.TabIndex = 92
        Me.danqiankuan.Text = "0"
        Me.danqiankuan.Visible = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.zhuangtailan)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Location = New System.Drawing.Point(12, 47)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(276, 560)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 89
        '
        'zhuangtailan
        '
        Me.zhuangtailan.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.zhuangtailan.Location = New System.Drawing.Point(3, 478)
        Me.zhuangtailan.Multiline = True
        Me.zhuangtailan.Name = "zhuangtailan"
        Me.zhuangtailan.Size = New System.Drawing.Size(270, 78)
        Me.zhuangtailan.TabIndex = 28
        Me.zhuangtailan.Text = "充值提示状态栏！"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(638, 311)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 12)
        Me.Label5.TabIndex = 27
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel5)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Location = New System.Drawing.Point(293, 170)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 1
        Me.TabControl1.Size = New System.Drawing.Size(713, 275)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl1.TabIndex = 87
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem5)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.DataGridViewX5)
        Me.TabControlPanel5.Controls.Add(Me.DataGridViewX6)
        Me.TabControlPanel5.Controls.Add(Me.PanelEx10)
        Me.TabControlPanel5.Controls.Add(Me.PanelEx3)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(713, 250)
        '
        '
        '
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'DataGridViewX5
        '
        Me.DataGridViewX5.AllowUserToAddRows = False
        Me.DataGridViewX5.AllowUserToResizeRows = False
        Me.DataGridViewX5.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewX5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.PRODUCT_INFO1, Me.PRODUCT_GROUP1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX5.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewX5.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewX5.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX5.Location = New System.Drawing.Point(0, 143)
        Me.DataGridViewX5.Name = "DataGridViewX5"
        Me.DataGridViewX5.RowHeadersWidth = 20
        Me.DataGridViewX5.RowTemplate.Height = 23
        Me.DataGridViewX5.Size = New System.Drawing.Size(713, 107)
        Me.DataGridViewX5.TabIndex = 108
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "服务编号"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "服务名称"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 130
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "服务分类"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 110
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn10.HeaderText = "销售单价"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn11.HeaderText = "赠送次数"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "充值分类"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'PRODUCT_INFO1
        '
        Me.PRODUCT_INFO1.HeaderText = "Column12"
        Me.PRODUCT_INFO1.Name = "PRODUCT_INFO1"
        Me.PRODUCT_INFO1.Visible = False
        '
        'PRODUCT_GROUP1
        '
        Me.PRODUCT_GROUP1.HeaderText = "Column12"
        Me.PRODUCT_GROUP1.Name = "PRODUCT_GROUP1"
        Me.PRODUCT_GROUP1.Visible = False
        '
        'DataGridViewX6
        '
        Me.DataGridViewX6.AllowUserToAddRows = False
        Me.DataGridViewX6.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewX6.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridViewX6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX6.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewX6.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewX6.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX6.Location = New System.Drawing.Point(0, 26)
        Me.DataGridViewX6.Name = "DataGridViewX6"
        Me.DataGridViewX6.RowHeadersWidth = 20
        Me.DataGridViewX6.RowTemplate.Height = 23
        Me.DataGridViewX6.Size = New System.Drawing.Size(713, 95)
        Me.DataGridViewX6.TabIndex = 105
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "服务编号"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 90
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "服务分类"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "赚送套餐金额"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 85
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "赠送套餐次数"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 85
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "备注"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 120
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Column9"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.Controls.Add(Me.zengsonglei)
        Me.PanelEx10.Controls.Add(Me.Label28)
        Me.PanelEx10.Controls.Add(Me.ButtonX17)
        Me.PanelEx10.Controls.Add(Me.ButtonX18)
        Me.PanelEx10.Controls.Add(Me.ButtonX19)
        Me.PanelEx10.Location = New System.Drawing.Point(0, 119)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(713, 29)
        Me.PanelEx10.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.TabIndex = 107
        '
        'zengsonglei
        '
        Me.zengsonglei.Location = New System.Drawing.Point(495, 3)
        Me.zengsonglei.Multiline = True
        Me.zengsonglei.Name = "zengsonglei"
        Me.zengsonglei.Size = New System.Drawing.Size(162, 19)
        Me.zengsonglei.TabIndex = 76
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(387, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(113, 12)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "查询套餐赚送服务："
        '
        'ButtonX17
        '
        Me.ButtonX17.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX17.BackColor = System.Drawing.Color.White
        Me.ButtonX17.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX17.ForeColor = System.Drawing.Color.Black
        Me.ButtonX17.Location = New System.Drawing.Point(134, 1)
        Me.ButtonX17.Name = "ButtonX17"
        Me.ButtonX17.Size = New System.Drawing.Size(111, 26)
        Me.ButtonX17.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX17.TabIndex = 0
        Me.ButtonX17.Text = "- 删除选中服务"
        '
        'ButtonX18
        '
        Me.ButtonX18.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX18.BackColor = System.Drawing.Color.White
        Me.ButtonX18.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX18.ForeColor = System.Drawing.Color.Black
        Me.ButtonX18.Location = New System.Drawing.Point(9, 1)
        Me.ButtonX18.Name = "ButtonX18"
        Me.ButtonX18.Size = New System.Drawing.Size(118, 26)
        Me.ButtonX18.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX18.TabIndex = 0
        Me.ButtonX18.Text = "+ 添加套餐内赠送"
        '
        'ButtonX19
        '
        Me.ButtonX19.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX19.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX19.Location = New System.Drawing.Point(661, 4)
        Me.ButtonX19.Name = "ButtonX19"
        Me.ButtonX19.Size = New System.Drawing.Size(49, 18)
        Me.ButtonX19.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX19.TabIndex = 75
        Me.ButtonX19.Text = "查询"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.Controls.Add(Me.zengsongchaxun)
        Me.PanelEx3.Controls.Add(Me.Label29)
        Me.PanelEx3.Controls.Add(Me.Label19)
        Me.PanelEx3.Controls.Add(Me.ButtonX1)
        Me.PanelEx3.Controls.Add(Me.ButtonX6)
        Me.PanelEx3.Controls.Add(Me.ButtonX7)
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(713, 32)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 104
        '
        'zengsongchaxun
        '
        Me.zengsongchaxun.Location = New System.Drawing.Point(464, 3)
        Me.zengsongchaxun.Name = "zengsongchaxun"
        Me.zengsongchaxun.Size = New System.Drawing.Size(176, 21)
        Me.zengsongchaxun.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(292, 7)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(365, 12)
        Me.Label29.TabIndex = 272
        Me.Label29.Text = "对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！"
        Me.Label29.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(403, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "服务查询："
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.BackColor = System.Drawing.Color.White
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.ForeColor = System.Drawing.Color.Black
        Me.ButtonX1.Location = New System.Drawing.Point(129, 0)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(113, 29)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = "- 删除选中服务"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.BackColor = System.Drawing.Color.White
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.ForeColor = System.Drawing.Color.Black
        Me.ButtonX6.Location = New System.Drawing.Point(9, 0)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(112, 29)
        Me.ButtonX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX6.TabIndex = 0
        Me.ButtonX6.Text = "+ 添加赠送服务"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Location = New System.Drawing.Point(644, 3)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(66, 21)
        Me.ButtonX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX7.TabIndex = 75
        Me.ButtonX7.Text = "查询"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "赠送项目"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.DataGridViewX4)
        Me.TabControlPanel4.Controls.Add(Me.PanelEx4)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(713, 250)
        '
        '
        '
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem1
        '
        'DataGridViewX4
        '
        Me.DataGridViewX4.AllowUserToAddRows = False
        Me.DataGridViewX4.AllowUserToResizeRows = False
        Me.DataGridViewX4.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewX4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.Column6, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.Product_Info_ID, Me.GROUP_ID})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX4.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewX4.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX4.Location = New System.Drawing.Point(0, 26)
        Me.DataGridViewX4.Name = "DataGridViewX4"
        Me.DataGridViewX4.RowHeadersWidth = 20
        Me.DataGridViewX4.RowTemplate.Height = 23
        Me.DataGridViewX4.Size = New System.Drawing.Size(713, 223)
        Me.DataGridViewX4.TabIndex = 101
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.Frozen = True
        Me.DataGridViewTextBoxColumn15.HeaderText = "服务编号"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.Frozen = True
        Me.DataGridViewTextBoxColumn16.HeaderText = "服务名称"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Frozen = True
        Me.DataGridViewTextBoxColumn17.HeaderText = "服务分类"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column6.HeaderText = "销售单价"
        Me.Column6.Name = "Column6"
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column6.Width = 70
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle4.Format = "0.00"
        DataGridViewCellStyle4.NullValue = "0"
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn18.HeaderText = "实收金额"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 75
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn19.HeaderText = "欠款金额"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 70
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle6.Format = "N0"
        DataGridViewCellStyle6.NullValue = "0"
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn21.HeaderText = "充消费次数"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "充值分类"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 75
        '
        'Product_Info_ID
        '
        Me.Product_Info_ID.HeaderText = "Product_Info_ID"
        Me.Product_Info_ID.Name = "Product_Info_ID"
        Me.Product_Info_ID.Visible = False
        '
        'GROUP_ID
        '
        Me.GROUP_ID.HeaderText = "GROUP_ID"
        Me.GROUP_ID.Name = "GROUP_ID"
        Me.GROUP_ID.Visible = False
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.Controls.Add(Me.PRODUCT_NO1)
        Me.PanelEx4.Controls.Add(Me.Label18)
        Me.PanelEx4.Controls.Add(Me.ButtonX5)
        Me.PanelEx4.Controls.Add(Me.ButtonX2)
        Me.PanelEx4.Controls.Add(Me.ButtonX3)
        Me.PanelEx4.Location = New System.Drawing.Point(0, -2)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(713, 32)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 102
        '
        'PRODUCT_NO1
        '
        Me.PRODUCT_NO1.Location = New System.Drawing.Point(464, 5)
        Me.PRODUCT_NO1.Name = "PRODUCT_NO1"
        Me.PRODUCT_NO1.Size = New System.Drawing.Size(176, 21)
        Me.PRODUCT_NO1.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(403, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "服务查询："
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.BackColor = System.Drawing.Color.White
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.ForeColor = System.Drawing.Color.Black
        Me.ButtonX5.Location = New System.Drawing.Point(119, 1)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(127, 29)
        Me.ButtonX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX5.TabIndex = 0
        Me.ButtonX5.Text = "- 删除选中服务"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.BackColor = System.Drawing.Color.White
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.ForeColor = System.Drawing.Color.Black
        Me.ButtonX2.Location = New System.Drawing.Point(9, 1)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(102, 29)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX2.TabIndex = 0
        Me.ButtonX2.Text = "+ 添加服务"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(644, 5)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(66, 21)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX3.TabIndex = 75
        Me.ButtonX3.Text = "查询"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel4
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "充单项"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.DataGridViewX3)
        Me.TabControlPanel2.Controls.Add(Me.DataGridViewX2)
        Me.TabControlPanel2.Controls.Add(Me.PanelEx7)
        Me.TabControlPanel2.Controls.Add(Me.PanelEx8)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(713, 250)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'DataGridViewX3
        '
        Me.DataGridViewX3.AllowUserToAddRows = False
        Me.DataGridViewX3.AllowUserToResizeRows = False
        Me.DataGridViewX3.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewX3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.销售单价, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.PRODUCT_INFO, Me.PRODUCT_GROUP})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX3.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewX3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewX3.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX3.Location = New System.Drawing.Point(0, 143)
        Me.DataGridViewX3.Name = "DataGridViewX3"
        Me.DataGridViewX3.RowHeadersWidth = 20
        Me.DataGridViewX3.RowTemplate.Height = 23
        Me.DataGridViewX3.Size = New System.Drawing.Size(713, 107)
        Me.DataGridViewX3.TabIndex = 101
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "服务编号"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "服务名称"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 130
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "服务分类"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 110
        '
        '销售单价
        '
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.销售单价.DefaultCellStyle = DataGridViewCellStyle10
        Me.销售单价.HeaderText = "销售单价"
        Me.销售单价.Name = "销售单价"
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn13.HeaderText = "充值次数"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "充值分类"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'PRODUCT_INFO
        '
        Me.PRODUCT_INFO.HeaderText = "Column12"
        Me.PRODUCT_INFO.Name = "PRODUCT_INFO"
        Me.PRODUCT_INFO.Visible = False
        '
        'PRODUCT_GROUP
        '
        Me.PRODUCT_GROUP.HeaderText = "Column12"
        Me.PRODUCT_GROUP.Name = "PRODUCT_GROUP"
        Me.PRODUCT_GROUP.Visible = False
        '
        'DataGridViewX2
        '
        Me.DataGridViewX2.AllowUserToAddRows = False
        Me.DataGridViewX2.AllowUserToResizeRows = False
        Me.DataGridViewX2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewX2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridViewX2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column8, Me.DataGridViewTextBoxColumn4, Me.折扣, Me.Column11, Me.Column10, Me.DataGridViewTextBoxColumn5, Me.Column7, Me.Column9})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX2.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewX2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewX2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX2.Location = New System.Drawing.Point(0, 26)
        Me.DataGridViewX2.Name = "DataGridViewX2"
        Me.DataGridViewX2.RowHeadersWidth = 20
        Me.DataGridViewX2.RowTemplate.Height = 23
        Me.DataGridViewX2.Size = New System.Drawing.Size(713, 95)
        Me.DataGridViewX2.TabIndex = 100
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "服务编号"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 90
        '
        'Column8
        '
        Me.Column8.HeaderText = "服务分类"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "充套餐金额"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 75
        '
        '折扣
        '
        Me.折扣.HeaderText = "折扣"
        Me.折扣.Name = "折扣"
        Me.折扣.Width = 45
        '
        'Column11
        '
        Me.Column11.HeaderText = "实收金额"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 80
        '
        'Column10
        '
        Me.Column10.HeaderText = "充套餐次数"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 75
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "欠款金额"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'Column7
        '
        Me.Column7.HeaderText = "备注"
        Me.Column7.Name = "Column7"
        '
        'Column9
        '
        Me.Column9.HeaderText = "Column9"
        Me.Column9.Name = "Column9"
        Me.Column9.Visible = False
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.Controls.Add(Me.taocanlei)
        Me.PanelEx7.Controls.Add(Me.Label27)
        Me.PanelEx7.Controls.Add(Me.ButtonX8)
        Me.PanelEx7.Controls.Add(Me.ButtonX9)
        Me.PanelEx7.Controls.Add(Me.ButtonX10)
        Me.PanelEx7.Location = New System.Drawing.Point(0, 119)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(713, 29)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 104
        '
        'taocanlei
        '
        Me.taocanlei.Location = New System.Drawing.Point(482, 3)
        Me.taocanlei.Multiline = True
        Me.taocanlei.Name = "taocanlei"
        Me.taocanlei.Size = New System.Drawing.Size(175, 19)
        Me.taocanlei.TabIndex = 76
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(385, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(101, 12)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "查询套餐内服务："
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.BackColor = System.Drawing.Color.White
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.ForeColor = System.Drawing.Color.Black
        Me.ButtonX8.Location = New System.Drawing.Point(134, 1)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(111, 26)
        Me.ButtonX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX8.TabIndex = 0
        Me.ButtonX8.Text = "- 删除选中服务"
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.BackColor = System.Drawing.Color.White
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.ForeColor = System.Drawing.Color.Black
        Me.ButtonX9.Location = New System.Drawing.Point(9, 1)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(118, 26)
        Me.ButtonX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX9.TabIndex = 0
        Me.ButtonX9.Text = "+ 添加套餐内服务"
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Location = New System.Drawing.Point(661, 4)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(49, 18)
        Me.ButtonX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX10.TabIndex = 75
        Me.ButtonX10.Text = "查询"
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.Controls.Add(Me.taocanchaxun)
        Me.PanelEx8.Controls.Add(Me.tishi)
        Me.PanelEx8.Controls.Add(Me.Label21)
        Me.PanelEx8.Controls.Add(Me.ButtonX11)
        Me.PanelEx8.Controls.Add(Me.ButtonX12)
        Me.PanelEx8.Controls.Add(Me.ButtonX13)
        Me.PanelEx8.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(713, 32)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 103
        '
        'taocanchaxun
        '
        Me.taocanchaxun.Location = New System.Drawing.Point(464, 3)
        Me.taocanchaxun.Name = "taocanchaxun"
        Me.taocanchaxun.Size = New System.Drawing.Size(176, 21)
        Me.taocanchaxun.TabIndex = 2
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.BackColor = System.Drawing.Color.Transparent
        Me.tishi.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.Red
        Me.tishi.Location = New System.Drawing.Point(292, 7)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(365, 12)
        Me.tishi.TabIndex = 271
        Me.tishi.Text = "对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！"
        Me.tishi.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(403, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "套餐查询："
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.BackColor = System.Drawing.Color.White
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX11.ForeColor = System.Drawing.Color.Black
        Me.ButtonX11.Location = New System.Drawing.Point(119, 0)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(127, 29)
        Me.ButtonX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX11.TabIndex = 0
        Me.ButtonX11.Text = "- 删除选中套餐"
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.BackColor = System.Drawing.Color.White
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX12.ForeColor = System.Drawing.Color.Black
        Me.ButtonX12.Location = New System.Drawing.Point(9, 0)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(102, 29)
        Me.ButtonX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX12.TabIndex = 0
        Me.ButtonX12.Text = "+ 添加套餐"
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX13.Location = New System.Drawing.Point(644, 3)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(66, 21)
        Me.ButtonX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX13.TabIndex = 75
        Me.ButtonX13.Text = "查询"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "充项目套餐"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.DataGridViewX1)
        Me.TabControlPanel3.Controls.Add(Me.PanelEx9)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(713, 250)
        '
        '
        '
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem4
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.备注, Me.员工ID})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewX1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(0, 26)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.RowHeadersWidth = 20
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.Size = New System.Drawing.Size(713, 221)
        Me.DataGridViewX1.TabIndex = 99
        '
        'Column1
        '
        Me.Column1.HeaderText = "员工编号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "员工姓名"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "员工职务"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "提成方式"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 90
        '
        'Column5
        '
        Me.Column5.HeaderText = "提成额度"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 110
        '
        '备注
        '
        Me.备注.HeaderText = "备注"
        Me.备注.Name = "备注"
        Me.备注.ReadOnly = True
        '
        '员工ID
        '
        Me.员工ID.HeaderText = "员工ID"
        Me.员工ID.Name = "员工ID"
        Me.员工ID.Visible = False
        '
        'PanelEx9
        '
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx9.Controls.Add(Me.yuangong)
        Me.PanelEx9.Controls.Add(Me.Label23)
        Me.PanelEx9.Controls.Add(Me.ButtonX14)
        Me.PanelEx9.Controls.Add(Me.ButtonX15)
        Me.PanelEx9.Controls.Add(Me.ButtonX16)
        Me.PanelEx9.Location = New System.Drawing.Point(0, -1)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(713, 32)
        Me.PanelEx9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx9.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.TabIndex = 107
        '
        'yuangong
        '
        Me.yuangong.Location = New System.Drawing.Point(464, 4)
        Me.yuangong.Name = "yuangong"
        Me.yuangong.Size = New System.Drawing.Size(176, 21)
        Me.yuangong.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(350, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(119, 12)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "员工编号/姓名查询："
        '
        'ButtonX14
        '
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.BackColor = System.Drawing.Color.White
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX14.ForeColor = System.Drawing.Color.Black
        Me.ButtonX14.Location = New System.Drawing.Point(129, 1)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Size = New System.Drawing.Size(112, 29)
        Me.ButtonX14.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX14.TabIndex = 0
        Me.ButtonX14.Text = "- 删除选中员工"
        '
        'ButtonX15
        '
        Me.ButtonX15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX15.BackColor = System.Drawing.Color.White
        Me.ButtonX15.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX15.ForeColor = System.Drawing.Color.Black
        Me.ButtonX15.Location = New System.Drawing.Point(9, 1)
        Me.ButtonX15.Name = "ButtonX15"
        Me.ButtonX15.Size = New System.Drawing.Size(112, 29)
        Me.ButtonX15.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX15.TabIndex = 0
        Me.ButtonX15.Text = "+ 选择提成员工"
        '
        'ButtonX16
        '
        Me.ButtonX16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX16.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX16.Location = New System.Drawing.Point(644, 4)
        Me.ButtonX16.Name = "ButtonX16"
        Me.ButtonX16.Size = New System.Drawing.Size(66, 21)
        Me.ButtonX16.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ButtonX16.TabIndex = 75
        Me.ButtonX16.Text = "查询"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel3
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "员工提成选择"
        Me.TabItem4.Tooltip = "请先设置好各项内容后再添加提成!"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.Panel2)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(713, 250)
        '
        '
        '
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.qiankuan_1)
        Me.Panel2.Controls.Add(Me.BALANCE1)
        Me.Panel2.Controls.Add(Me.Check)
        Me.Panel2.Controls.Add(Me.BONUS1)
        Me.Panel2.Controls.Add(Me.kazhuanfuwu_1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.BONUS_Money1)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Location = New System.Drawing.Point(4, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(705, 246)
        Me.Panel2.TabIndex = 99
        '
        'qiankuan_1
        '
        Me.qiankuan_1.BackColor = System.Drawing.Color.DarkOrange
        Me.qiankuan_1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.qiankuan_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.qiankuan_1.Increment = 1
        Me.qiankuan_1.Location = New System.Drawing.Point(424, 34)
        Me.qiankuan_1.Name = "qiankuan_1"
        Me.qiankuan_1.ShowUpDown = True
        Me.qiankuan_1.Size = New System.Drawing.Size(108, 21)
        Me.qiankuan_1.TabIndex = 65
        '
        'BALANCE1
        '
        Me.BALANCE1.BackColor = System.Drawing.Color.DarkOrange
        Me.BALANCE1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.BALANCE1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BALANCE1.Increment = 1
        Me.BALANCE1.Location = New System.Drawing.Point(152, 34)
        Me.BALANCE1.Name = "BALANCE1"
        Me.BALANCE1.ShowUpDown = True
        Me.BALANCE1.Size = New System.Drawing.Size(111, 21)
        Me.BALANCE1.TabIndex = 64
        '
        'Check
        '
        Me.Check.Location = New System.Drawing.Point(269, 95)
        Me.Check.Name = "Check"
        Me.Check.Size = New System.Drawing.Size(191, 23)
        Me.Check.TabIndex = 63
        Me.Check.Text = "是否开启将卡内金额转为服务"
        Me.Check.Visible = False
        '
        'BONUS1
        '
        Me.BONUS1.BackColor = System.Drawing.Color.DarkOrange
        Me.BONUS1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.BONUS1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BONUS1.Location = New System.Drawing.Point(424, 63)
        Me.BONUS1.MinValue = -2147483647
        Me.BONUS1.Name = "BONUS1"
        Me.BONUS1.ShowUpDown = True
        Me.BONUS1.Size = New System.Drawing.Size(108, 21)
        Me.BONUS1.TabIndex = 56
        '
        'kazhuanfuwu_1
        '
        Me.kazhuanfuwu_1.BackColor = System.Drawing.Color.DarkOrange
        Me.kazhuanfuwu_1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.kazhuanfuwu_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.kazhuanfuwu_1.Increment = 1
        Me.kazhuanfuwu_1.Location = New System.Drawing.Point(152, 95)
        Me.kazhuanfuwu_1.Name = "kazhuanfuwu_1"
        Me.kazhuanfuwu_1.ShowUpDown = True
        Me.kazhuanfuwu_1.Size = New System.Drawing.Size(111, 21)
        Me.kazhuanfuwu_1.TabIndex = 62
        Me.kazhuanfuwu_1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 12)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "将卡内金额转为服务："
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(46, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 12)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "充卡内积分金额："
        '
        'BONUS_Money1
        '
        Me.BONUS_Money1.BackColor = System.Drawing.Color.DarkOrange
        Me.BONUS_Money1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.BONUS_Money1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BONUS_Money1.Increment = 1
        Me.BONUS_Money1.Location = New System.Drawing.Point(152, 63)
        Me.BONUS_Money1.Name = "BONUS_Money1"
        Me.BONUS_Money1.ShowUpDown = True
        Me.BONUS_Money1.Size = New System.Drawing.Size(111, 21)
        Me.BONUS_Money1.TabIndex = 55
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(336, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 12)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "增加会员积分："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(337, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 12)
        Me.Label16.TabIndex = 61
        Me.Label16.Text = "支付欠款金额："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(58, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 12)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "充值卡内金额："
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel1
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "会员卡充值"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.shishoutaocan)
        Me.PanelEx1.Controls.Add(Me.ButtonX4)
        Me.PanelEx1.Controls.Add(Me.Label26)
        Me.PanelEx1.Controls.Add(Me.taochanzong)
        Me.PanelEx1.Controls.Add(Me.Label17)
        Me.PanelEx1.Controls.Add(Me.taocaancishu)
        Me.PanelEx1.Controls.Add(Me.Owe_Money)
        Me.PanelEx1.Controls.Add(Me.Label25)
        Me.PanelEx1.Controls.Add(Me.Label13)
        Me.PanelEx1.Controls.Add(Me.SHOPPING_GUIDE_ID)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.COMMENT)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.zengsongjinge)
        Me.PanelEx1.Controls.Add(Me.TextBoxX1)
        Me.PanelEx1.Controls.Add(Me.DEAL_TIMES_Money)
        Me.PanelEx1.Controls.Add(Me.LEAVING_DEAL_TIMES)
        Me.PanelEx1.Controls.Add(Me.BONUS_Money)
        Me.PanelEx1.Controls.Add(Me.BONUS)
        Me.PanelEx1.Controls.Add(Me.BALANCE)
        Me.PanelEx1.Controls.Add(Me.SHISHOU_MONEY)
        Me.PanelEx1.Controls.Add(Me.Label24)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Label20)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label9)
        Me.PanelEx1.Controls.Add(Me.Label11)
        Me.PanelEx1.Controls.Add(Me.Label32)
        Me.PanelEx1.Controls.Add(Me.Label39)
        Me.PanelEx1.Controls.Add(Me.CheckPrint)
        Me.PanelEx1.Controls.Add(Me.Label15)
        Me.PanelEx1.Controls.Add(Me.CurrOP)
        Me.PanelEx1.Controls.Add(Me.Label14)
        Me.PanelEx1.Controls.Add(Me.PanelEx5)
        Me.PanelEx1.Location = New System.Drawing.Point(293, 167)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(713, 440)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 88
        '
        'shishoutaocan
        '
        '
        '
        '
        Me.shishoutaocan.Border.Class = "TextBoxBorder"
        Me.shishoutaocan.Location = New System.Drawing.Point(106, 332)
        Me.shishoutaocan.Name = "shishoutaocan"
        Me.shishoutaocan.ReadOnly = True
        Me.shishoutaocan.Size = New System.Drawing.Size(80, 21)
        Me.shishoutaocan.TabIndex = 102
        Me.shishoutaocan.Text = "0"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(287, 402)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(124, 28)
        Me.ButtonX4.TabIndex = 75
        Me.ButtonX4.Text = "充 值"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(14, 336)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(89, 12)
        Me.Label26.TabIndex = 103
        Me.Label26.Text = "套餐实收金额："
        '
        'taochanzong
        '
        '
        '
        '
        Me.taochanzong.Border.Class = "TextBoxBorder"
        Me.taochanzong.Location = New System.Drawing.Point(282, 331)
        Me.taochanzong.Name = "taochanzong"
        Me.taochanzong.ReadOnly = True
        Me.taochanzong.Size = New System.Drawing.Size(80, 21)
        Me.taochanzong.TabIndex = 100
        Me.taochanzong.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(191, 336)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 12)
        Me.Label17.TabIndex = 101
        Me.Label17.Text = "充套餐总金额："
        '
        'taocaancishu
        '
        '
        '
        '
        Me.taocaancishu.Border.Class = "TextBoxBorder"
        Me.taocaancishu.Location = New System.Drawing.Point(433, 331)
        Me.taocaancishu.Name = "taocaancishu"
        Me.taocaancishu.ReadOnly = True
        Me.taocaancishu.Size = New System.Drawing.Size(74, 21)
        Me.taocaancishu.TabIndex = 98
        Me.taocaancishu.Text = "0"
        '
        'Owe_Money
        '
        '
        '
        '
        Me.Owe_Money.Border.Class = "TextBoxBorder"
        Me.Owe_Money.Location = New System.Drawing.Point(612, 331)
        Me.Owe_Money.Name = "Owe_Money"
        Me.Owe_Money.ReadOnly = True
        Me.Owe_Money.Size = New System.Drawing.Size(84, 21)
        Me.Owe_Money.TabIndex = 98
        Me.Owe_Money.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(369, 336)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 12)
        Me.Label25.TabIndex = 99
        Me.Label25.Text = "套餐次数："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(547, 336)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 99
        Me.Label13.Text = "欠款总额："
        '
        'SHOPPING_GUIDE_ID
        '
        Me.SHOPPING_GUIDE_ID.DisplayMember = "Text"
        Me.SHOPPING_GUIDE_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SHOPPING_GUIDE_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SHOPPING_GUIDE_ID.FormattingEnabled = True
        Me.SHOPPING_GUIDE_ID.ItemHeight = 15
        Me.SHOPPING_GUIDE_ID.Location = New System.Drawing.Point(588, 382)
        Me.SHOPPING_GUIDE_ID.Name = "SHOPPING_GUIDE_ID"
        Me.SHOPPING_GUIDE_ID.Size = New System.Drawing.Size(108, 21)
        Me.SHOPPING_GUIDE_ID.TabIndex = 79
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(38, 361)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 97
        Me.Label7.Text = "打印备注："
        '
        'COMMENT
        '
        '
        '
        '
        Me.COMMENT.Border.Class = "TextBoxBorder"
        Me.COMMENT.Location = New System.Drawing.Point(105, 356)
        Me.COMMENT.Multiline = True
        Me.COMMENT.Name = "COMMENT"
        Me.COMMENT.Size = New System.Drawing.Size(591, 22)
        Me.COMMENT.TabIndex = 80
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(526, 386)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 96
        Me.Label8.Text = "美容顾问："
        '
        'zengsongjinge
        '
        '
        '
        '
        Me.zengsongjinge.Border.Class = "TextBoxBorder"
        Me.zengsongjinge.Location = New System.Drawing.Point(612, 306)
        Me.zengsongjinge.Name = "zengsongjinge"
        Me.zengsongjinge.ReadOnly = True
        Me.zengsongjinge.Size = New System.Drawing.Size(84, 21)
        Me.zengsongjinge.TabIndex = 88
        Me.zengsongjinge.Text = "0"
        '
        'TextBoxX1
        '
        '
        '
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Location = New System.Drawing.Point(282, 281)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.Size = New System.Drawing.Size(79, 21)
        Me.TextBoxX1.TabIndex = 89
        Me.TextBoxX1.Text = "0"
        '
        'DEAL_TIMES_Money
        '
        '
        '
        '
        Me.DEAL_TIMES_Money.Border.Class = "TextBoxBorder"
        Me.DEAL_TIMES_Money.Location = New System.Drawing.Point(106, 308)
        Me.DEAL_TIMES_Money.Name = "DEAL_TIMES_Money"
        Me.DEAL_TIMES_Money.ReadOnly = True
        Me.DEAL_TIMES_Money.Size = New System.Drawing.Size(80, 21)
        Me.DEAL_TIMES_Money.TabIndex = 88
        Me.DEAL_TIMES_Money.Text = "0"
        '
        'LEAVING_DEAL_TIMES
        '
        '
        '
        '
        Me.LEAVING_DEAL_TIMES.Border.Class = "TextBoxBorder"
        Me.LEAVING_DEAL_TIMES.Location = New System.Drawing.Point(282, 306)
        Me.LEAVING_DEAL_TIMES.Name = "LEAVING_DEAL_TIMES"
        Me.LEAVING_DEAL_TIMES.ReadOnly = True
        Me.LEAVING_DEAL_TIMES.Size = New System.Drawing.Size(79, 21)
        Me.LEAVING_DEAL_TIMES.TabIndex = 89
        Me.LEAVING_DEAL_TIMES.Text = "0"
        '
        'BONUS_Money
        '
        '
        '
        '
        Me.BONUS_Money.Border.Class = "TextBoxBorder"
        Me.BONUS_Money.Location = New System.Drawing.Point(433, 282)
        Me.BONUS_Money.Name = "BONUS_Money"
        Me.BONUS_Money.ReadOnly = True
        Me.BONUS_Money.Size = New System.Drawing.Size(74, 21)
        Me.BONUS_Money.TabIndex = 85
        Me.BONUS_Money.Text = "0"
        '
        'BONUS
        '
        '
        '
        '
        Me.BONUS.Border.Class = "TextBoxBorder"
        Me.BONUS.Location = New System.Drawing.Point(612, 282)
        Me.BONUS.Name = "BONUS"
        Me.BONUS.ReadOnly = True
        Me.BONUS.Size = New System.Drawing.Size(84, 21)
        Me.BONUS.TabIndex = 86
        Me.BONUS.Text = "0"
        '
        'BALANCE
        '
        '
        '
        '
        Me.BALANCE.Border.Class = "TextBoxBorder"
        Me.BALANCE.Location = New System.Drawing.Point(433, 307)
        Me.BALANCE.Name = "BALANCE"
        Me.BALANCE.ReadOnly = True
        Me.BALANCE.Size = New System.Drawing.Size(74, 21)
        Me.BALANCE.TabIndex = 87
        Me.BALANCE.Text = "0"
        '
        'SHISHOU_MONEY
        '
        '
        '
        '
        Me.SHISHOU_MONEY.Border.Class = "TextBoxBorder"
        Me.SHISHOU_MONEY.Location = New System.Drawing.Point(106, 283)
        Me.SHISHOU_MONEY.Name = "SHISHOU_MONEY"
        Me.SHISHOU_MONEY.ReadOnly = True
        Me.SHISHOU_MONEY.Size = New System.Drawing.Size(81, 21)
        Me.SHISHOU_MONEY.TabIndex = 84
        Me.SHISHOU_MONEY.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(524, 311)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(89, 12)
        Me.Label24.TabIndex = 95
        Me.Label24.Text = "赠送价值金额："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(370, 287)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "积分金额："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(191, 287)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 12)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "卡转服务金额："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 313)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 12)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "单项实收金额："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(191, 312)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 91
        Me.Label9.Text = "单项充值次数："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(548, 286)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "充值积分："
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(369, 312)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(65, 12)
        Me.Label32.TabIndex = 93
        Me.Label32.Text = "充值金额："
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(15, 287)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(89, 12)
        Me.Label39.TabIndex = 90
        Me.Label39.Text = "实收金额合计："
        '
        'CheckPrint
        '
        Me.CheckPrint.Location = New System.Drawing.Point(103, 381)
        Me.CheckPrint.Name = "CheckPrint"
        Me.CheckPrint.Size = New System.Drawing.Size(150, 23)
        Me.CheckPrint.TabIndex = 76
        Me.CheckPrint.Text = "充值成功后，打印小票"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(38, 386)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "打印小票："
        '
        'CurrOP
        '
        Me.CurrOP.AutoSize = True
        Me.CurrOP.Location = New System.Drawing.Point(440, 382)
        Me.CurrOP.Name = "CurrOP"
        Me.CurrOP.Size = New System.Drawing.Size(0, 12)
        Me.CurrOP.TabIndex = 82
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(368, 383)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 12)
        Me.Label14.TabIndex = 81
        Me.Label14.Text = "当前操作者： "
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.Controls.Add(Me.TextBox1)
        Me.PanelEx5.Controls.Add(Me.Label22)
        Me.PanelEx5.Location = New System.Drawing.Point(732, 350)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(260, 90)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 59
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(3, 8)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(254, 78)
        Me.TextBox1.TabIndex = 28
        Me.TextBox1.Text = "状态窗口"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(638, 311)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(0, 12)
        Me.Label22.TabIndex = 27
        '
        'Consume_MemberInfo1
        '
        Me.Consume_MemberInfo1.Location = New System.Drawing.Point(293, 47)
        Me.Consume_MemberInfo1.Name = "Consume_MemberInfo1"
        Me.Consume_MemberInfo1.Size = New System.Drawing.Size(713, 123)
        Me.Consume_MemberInfo1.TabIndex = 91
        '
        'Consume_Search1
        '
        Me.Consume_Search1.Location = New System.Drawing.Point(12, 47)
        Me.Consume_Search1.Name = "Consume_Search1"
        Me.Consume_Search1.Size = New System.Drawing.Size(276, 476)
        Me.Consume_Search1.TabIndex = 90
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(984, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 95
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources._42
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(984, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 94
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox3.Location = New System.Drawing.Point(0, 612)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1019, 10)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 34)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1019, 588)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.会员充值
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1019, 41)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'HYFunds1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1019, 622)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.taocanqiaokuan)
        Me.Controls.Add(Me.danqiankuan)
        Me.Controls.Add(Me.Consume_MemberInfo1)
        Me.Controls.Add(Me.Consume_Search1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "HYFunds1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "会员充值"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.DataGridViewX5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx10.ResumeLayout(False)
        Me.PanelEx10.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.DataGridViewX4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.DataGridViewX3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx8.PerformLayout()
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx9.ResumeLayout(False)
        Me.PanelEx9.PerformLayout()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.qiankuan_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BALANCE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BONUS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kazhuanfuwu_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BONUS_Money1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
