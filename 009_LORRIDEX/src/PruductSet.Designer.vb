Partial Class PruductSet
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx11 = New DevComponents.DotNetBar.PanelEx()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.xiaoshoujiage = New DevComponents.Editors.IntegerInput()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PRODUCT_INFO_ID2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRODUCT_GROUP_ID2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.STOCK_NUM2 = New DevComponents.Editors.IntegerInput()
        Me.SALE_PRICE2 = New DevComponents.Editors.IntegerInput()
        Me.PRODUCT_NAME2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRODUCT_NO2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ListViewEx4 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.SGROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.RGROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.NGROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.GROUP_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.ListViewEx3 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.SGROUP_NAME3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.RGROUP_NAME3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.NGROUP_NAME3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.GROUP_NAME3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.Deduct_a_percentage = New DevComponents.Editors.DoubleInput()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Purchase_PRICE = New DevComponents.Editors.DoubleInput()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ProductSearch = New DevComponents.DotNetBar.ButtonX()
        Me.ProductNameOrNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.PRODUCT_INFO_ID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRODUCT_GROUP_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.Min_STOCK_NUM = New DevComponents.Editors.IntegerInput()
        Me.STOCK_NUM = New DevComponents.Editors.IntegerInput()
        Me.SALE_PRICE = New DevComponents.Editors.DoubleInput()
        Me.danwei = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRODUCT_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Bar_Code = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRODUCT_NO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ListViewEx2 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ColumnHeader8 = New DevComponents.AdvTree.ColumnHeader()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.MySqlConnection1 = New MySql.Data.MySqlClient.MySqlConnection()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.PanelEx11.SuspendLayout()
        CType(Me.xiaoshoujiage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STOCK_NUM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SALE_PRICE2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.PanelEx9.SuspendLayout()
        Me.PanelEx10.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        CType(Me.Deduct_a_percentage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Purchase_PRICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx12.SuspendLayout()
        CType(Me.Min_STOCK_NUM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STOCK_NUM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SALE_PRICE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 1
        Me.TabControl1.Size = New System.Drawing.Size(1020, 540)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.RoundHeader
        Me.TabControl1.TabIndex = 17
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.PanelEx11)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(1020, 515)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'PanelEx11
        '
        Me.PanelEx11.AutoScroll = True
        Me.PanelEx11.AutoSize = True
        Me.PanelEx11.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx11.Controls.Add(Me.Label30)
        Me.PanelEx11.Controls.Add(Me.xiaoshoujiage)
        Me.PanelEx11.Controls.Add(Me.Label29)
        Me.PanelEx11.Controls.Add(Me.PRODUCT_INFO_ID2)
        Me.PanelEx11.Controls.Add(Me.PRODUCT_GROUP_ID2)
        Me.PanelEx11.Controls.Add(Me.ButtonX10)
        Me.PanelEx11.Controls.Add(Me.ButtonX11)
        Me.PanelEx11.Controls.Add(Me.ButtonX12)
        Me.PanelEx11.Controls.Add(Me.STOCK_NUM2)
        Me.PanelEx11.Controls.Add(Me.SALE_PRICE2)
        Me.PanelEx11.Controls.Add(Me.PRODUCT_NAME2)
        Me.PanelEx11.Controls.Add(Me.PRODUCT_NO2)
        Me.PanelEx11.Controls.Add(Me.Label19)
        Me.PanelEx11.Controls.Add(Me.Label20)
        Me.PanelEx11.Controls.Add(Me.Label21)
        Me.PanelEx11.Controls.Add(Me.Label22)
        Me.PanelEx11.Controls.Add(Me.Label23)
        Me.PanelEx11.Controls.Add(Me.ListViewEx4)
        Me.PanelEx11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx11.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx11.Name = "PanelEx11"
        Me.PanelEx11.Size = New System.Drawing.Size(1018, 513)
        Me.PanelEx11.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx11.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx11.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx11.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx11.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx11.Style.GradientAngle = 90
        Me.PanelEx11.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(642, 257)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(281, 12)
        Me.Label30.TabIndex = 46
        Me.Label30.Text = "提示：填写服务销售价格后可直接现金充值、支付。"
        '
        'xiaoshoujiage
        '
        '
        '
        '
        Me.xiaoshoujiage.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.xiaoshoujiage.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.xiaoshoujiage.Location = New System.Drawing.Point(712, 211)
        Me.xiaoshoujiage.MinValue = 0
        Me.xiaoshoujiage.Name = "xiaoshoujiage"
        Me.xiaoshoujiage.ShowUpDown = True
        Me.xiaoshoujiage.Size = New System.Drawing.Size(244, 21)
        Me.xiaoshoujiage.TabIndex = 45
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(641, 216)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 12)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "销售价格："
        '
        'PRODUCT_INFO_ID2
        '
        '
        '
        '
        Me.PRODUCT_INFO_ID2.Border.Class = "TextBoxBorder"
        Me.PRODUCT_INFO_ID2.Location = New System.Drawing.Point(712, 423)
        Me.PRODUCT_INFO_ID2.MaxLength = 30
        Me.PRODUCT_INFO_ID2.Name = "PRODUCT_INFO_ID2"
        Me.PRODUCT_INFO_ID2.Size = New System.Drawing.Size(245, 21)
        Me.PRODUCT_INFO_ID2.TabIndex = 43
        Me.PRODUCT_INFO_ID2.Visible = False
        '
        'PRODUCT_GROUP_ID2
        '
        Me.PRODUCT_GROUP_ID2.DisplayMember = "Text"
        Me.PRODUCT_GROUP_ID2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.PRODUCT_GROUP_ID2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PRODUCT_GROUP_ID2.FormattingEnabled = True
        Me.PRODUCT_GROUP_ID2.ItemHeight = 15
        Me.PRODUCT_GROUP_ID2.Location = New System.Drawing.Point(712, 22)
        Me.PRODUCT_GROUP_ID2.Name = "PRODUCT_GROUP_ID2"
        Me.PRODUCT_GROUP_ID2.Size = New System.Drawing.Size(244, 21)
        Me.PRODUCT_GROUP_ID2.TabIndex = 42
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX10.Location = New System.Drawing.Point(859, 470)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(86, 23)
        Me.ButtonX10.TabIndex = 39
        Me.ButtonX10.Text = "删除服务"
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX11.Location = New System.Drawing.Point(752, 470)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(86, 23)
        Me.ButtonX11.TabIndex = 40
        Me.ButtonX11.Text = "修改服务"
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX12.Location = New System.Drawing.Point(644, 470)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(83, 23)
        Me.ButtonX12.TabIndex = 41
        Me.ButtonX12.Text = "添加服务"
        '
        'STOCK_NUM2
        '
        '
        '
        '
        Me.STOCK_NUM2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.STOCK_NUM2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.STOCK_NUM2.Location = New System.Drawing.Point(712, 173)
        Me.STOCK_NUM2.MinValue = 0
        Me.STOCK_NUM2.Name = "STOCK_NUM2"
        Me.STOCK_NUM2.ShowUpDown = True
        Me.STOCK_NUM2.Size = New System.Drawing.Size(244, 21)
        Me.STOCK_NUM2.TabIndex = 38
        '
        'SALE_PRICE2
        '
        '
        '
        '
        Me.SALE_PRICE2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SALE_PRICE2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SALE_PRICE2.Location = New System.Drawing.Point(712, 137)
        Me.SALE_PRICE2.MinValue = 0
        Me.SALE_PRICE2.Name = "SALE_PRICE2"
        Me.SALE_PRICE2.ShowUpDown = True
        Me.SALE_PRICE2.Size = New System.Drawing.Size(244, 21)
        Me.SALE_PRICE2.TabIndex = 38
        '
        'PRODUCT_NAME2
        '
        '
        '
        '
        Me.PRODUCT_NAME2.Border.Class = "TextBoxBorder"
        Me.PRODUCT_NAME2.Location = New System.Drawing.Point(712, 98)
        Me.PRODUCT_NAME2.MaxLength = 30
        Me.PRODUCT_NAME2.Name = "PRODUCT_NAME2"
        Me.PRODUCT_NAME2.Size = New System.Drawing.Size(245, 21)
        Me.PRODUCT_NAME2.TabIndex = 34
        '
        'PRODUCT_NO2
        '
        '
        '
        '
        Me.PRODUCT_NO2.Border.Class = "TextBoxBorder"
        Me.PRODUCT_NO2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PRODUCT_NO2.Location = New System.Drawing.Point(712, 61)
        Me.PRODUCT_NO2.MaxLength = 30
        Me.PRODUCT_NO2.Name = "PRODUCT_NO2"
        Me.PRODUCT_NO2.Size = New System.Drawing.Size(245, 21)
        Me.PRODUCT_NO2.TabIndex = 35
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(641, 179)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "消费积分："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(641, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "扣减次数："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(641, 103)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 32
        Me.Label21.Text = "服务名称："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(641, 67)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 12)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "服务编号："
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(641, 26)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 12)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "服务类别："
        '
        'ListViewEx4
        '
        '
        '
        '
        Me.ListViewEx4.Border.Class = "ListViewBorder"
        Me.ListViewEx4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader9})
        Me.ListViewEx4.FullRowSelect = True
        Me.ListViewEx4.GridLines = True
        Me.ListViewEx4.Location = New System.Drawing.Point(14, 17)
        Me.ListViewEx4.Name = "ListViewEx4"
        Me.ListViewEx4.Size = New System.Drawing.Size(601, 478)
        Me.ListViewEx4.SmallImageList = Me.ImageList1
        Me.ListViewEx4.TabIndex = 25
        Me.ListViewEx4.UseCompatibleStateImageBehavior = False
        Me.ListViewEx4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "服务编号"
        Me.ColumnHeader10.Width = 77
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "服务类别"
        Me.ColumnHeader11.Width = 90
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "服务名称   "
        Me.ColumnHeader12.Width = 135
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "扣减次数"
        Me.ColumnHeader13.Width = 102
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "消费积分"
        Me.ColumnHeader14.Width = 94
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "销售价格"
        Me.ColumnHeader9.Width = 80
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "服务设置"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1020, 515)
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
        Me.PanelEx1.Controls.Add(Me.ListViewEx1)
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.PanelEx4)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1018, 513)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'ListViewEx1
        '
        '
        '
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(30, 40)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(203, 493)
        Me.ListViewEx1.SmallImageList = Me.ImageList1
        Me.ListViewEx1.TabIndex = 1
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = " 商品分类列表"
        Me.ColumnHeader1.Width = 149
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.Controls.Add(Me.ButtonX3)
        Me.PanelEx3.Controls.Add(Me.SGROUP_NAME)
        Me.PanelEx3.Controls.Add(Me.Label5)
        Me.PanelEx3.Location = New System.Drawing.Point(239, 376)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(759, 140)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 20
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX3.Location = New System.Drawing.Point(518, 61)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(106, 23)
        Me.ButtonX3.TabIndex = 8
        Me.ButtonX3.Text = "删除分类"
        '
        'SGROUP_NAME
        '
        '
        '
        '
        Me.SGROUP_NAME.Border.Class = "TextBoxBorder"
        Me.SGROUP_NAME.Location = New System.Drawing.Point(229, 61)
        Me.SGROUP_NAME.Name = "SGROUP_NAME"
        Me.SGROUP_NAME.ReadOnly = True
        Me.SGROUP_NAME.Size = New System.Drawing.Size(267, 21)
        Me.SGROUP_NAME.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(129, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "被选中商品分类："
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.RGROUP_NAME)
        Me.PanelEx2.Controls.Add(Me.NGROUP_NAME)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Location = New System.Drawing.Point(239, 208)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(759, 162)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 22
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX2.Location = New System.Drawing.Point(518, 48)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(106, 50)
        Me.ButtonX2.TabIndex = 6
        Me.ButtonX2.Text = "修改分类"
        '
        'RGROUP_NAME
        '
        '
        '
        '
        Me.RGROUP_NAME.Border.Class = "TextBoxBorder"
        Me.RGROUP_NAME.Location = New System.Drawing.Point(229, 48)
        Me.RGROUP_NAME.Name = "RGROUP_NAME"
        Me.RGROUP_NAME.ReadOnly = True
        Me.RGROUP_NAME.Size = New System.Drawing.Size(267, 21)
        Me.RGROUP_NAME.TabIndex = 4
        '
        'NGROUP_NAME
        '
        '
        '
        '
        Me.NGROUP_NAME.Border.Class = "TextBoxBorder"
        Me.NGROUP_NAME.Location = New System.Drawing.Point(229, 75)
        Me.NGROUP_NAME.MaxLength = 30
        Me.NGROUP_NAME.Name = "NGROUP_NAME"
        Me.NGROUP_NAME.Size = New System.Drawing.Size(267, 21)
        Me.NGROUP_NAME.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(141, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "商品分类原名："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(153, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "商品分类名："
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.Controls.Add(Me.ButtonX1)
        Me.PanelEx4.Controls.Add(Me.GROUP_NAME)
        Me.PanelEx4.Controls.Add(Me.Label1)
        Me.PanelEx4.Location = New System.Drawing.Point(239, 40)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(759, 162)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 21
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX1.Location = New System.Drawing.Point(518, 69)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(106, 23)
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "新建分类"
        '
        'GROUP_NAME
        '
        '
        '
        '
        Me.GROUP_NAME.Border.Class = "TextBoxBorder"
        Me.GROUP_NAME.Location = New System.Drawing.Point(229, 69)
        Me.GROUP_NAME.MaxLength = 30
        Me.GROUP_NAME.Name = "GROUP_NAME"
        Me.GROUP_NAME.Size = New System.Drawing.Size(267, 21)
        Me.GROUP_NAME.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(153, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "商品分类名："
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "商品分类设置"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.PanelEx7)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1020, 515)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'PanelEx7
        '
        Me.PanelEx7.AutoScroll = True
        Me.PanelEx7.AutoSize = True
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.Controls.Add(Me.ListViewEx3)
        Me.PanelEx7.Controls.Add(Me.PanelEx8)
        Me.PanelEx7.Controls.Add(Me.PanelEx9)
        Me.PanelEx7.Controls.Add(Me.PanelEx10)
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx7.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(1018, 513)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 1
        '
        'ListViewEx3
        '
        '
        '
        '
        Me.ListViewEx3.Border.Class = "ListViewBorder"
        Me.ListViewEx3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader21})
        Me.ListViewEx3.FullRowSelect = True
        Me.ListViewEx3.GridLines = True
        Me.ListViewEx3.Location = New System.Drawing.Point(17, 23)
        Me.ListViewEx3.Name = "ListViewEx3"
        Me.ListViewEx3.Size = New System.Drawing.Size(264, 476)
        Me.ListViewEx3.TabIndex = 24
        Me.ListViewEx3.UseCompatibleStateImageBehavior = False
        Me.ListViewEx3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "分类编号"
        Me.ColumnHeader20.Width = 90
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "商品分类"
        Me.ColumnHeader21.Width = 150
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.Controls.Add(Me.ButtonX7)
        Me.PanelEx8.Controls.Add(Me.SGROUP_NAME3)
        Me.PanelEx8.Controls.Add(Me.Label13)
        Me.PanelEx8.Location = New System.Drawing.Point(285, 359)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(698, 140)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 20
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX7.Location = New System.Drawing.Point(518, 61)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(106, 23)
        Me.ButtonX7.TabIndex = 2
        Me.ButtonX7.Text = "删除分类"
        '
        'SGROUP_NAME3
        '
        '
        '
        '
        Me.SGROUP_NAME3.Border.Class = "TextBoxBorder"
        Me.SGROUP_NAME3.Location = New System.Drawing.Point(229, 61)
        Me.SGROUP_NAME3.Name = "SGROUP_NAME3"
        Me.SGROUP_NAME3.ReadOnly = True
        Me.SGROUP_NAME3.Size = New System.Drawing.Size(267, 21)
        Me.SGROUP_NAME3.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(129, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "被选中服务分类："
        '
        'PanelEx9
        '
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx9.Controls.Add(Me.TextBoxX3)
        Me.PanelEx9.Controls.Add(Me.Label33)
        Me.PanelEx9.Controls.Add(Me.TextBoxX2)
        Me.PanelEx9.Controls.Add(Me.Label32)
        Me.PanelEx9.Controls.Add(Me.ButtonX8)
        Me.PanelEx9.Controls.Add(Me.RGROUP_NAME3)
        Me.PanelEx9.Controls.Add(Me.NGROUP_NAME3)
        Me.PanelEx9.Controls.Add(Me.Label14)
        Me.PanelEx9.Controls.Add(Me.Label15)
        Me.PanelEx9.Location = New System.Drawing.Point(285, 191)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(698, 162)
        Me.PanelEx9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx9.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.TabIndex = 22
        '
        'TextBoxX3
        '
        '
        '
        '
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Location = New System.Drawing.Point(229, 74)
        Me.TextBoxX3.MaxLength = 30
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.Size = New System.Drawing.Size(267, 21)
        Me.TextBoxX3.TabIndex = 8
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(141, 79)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(89, 12)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "修改分类编号："
        '
        'TextBoxX2
        '
        '
        '
        '
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.Location = New System.Drawing.Point(229, 21)
        Me.TextBoxX2.MaxLength = 30
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.ReadOnly = True
        Me.TextBoxX2.Size = New System.Drawing.Size(267, 21)
        Me.TextBoxX2.TabIndex = 6
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(153, 25)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 12)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "原分类编号："
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX8.Location = New System.Drawing.Point(518, 48)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(106, 50)
        Me.ButtonX8.TabIndex = 2
        Me.ButtonX8.Text = "修改分类"
        '
        'RGROUP_NAME3
        '
        '
        '
        '
        Me.RGROUP_NAME3.Border.Class = "TextBoxBorder"
        Me.RGROUP_NAME3.Location = New System.Drawing.Point(229, 48)
        Me.RGROUP_NAME3.Name = "RGROUP_NAME3"
        Me.RGROUP_NAME3.ReadOnly = True
        Me.RGROUP_NAME3.Size = New System.Drawing.Size(267, 21)
        Me.RGROUP_NAME3.TabIndex = 1
        '
        'NGROUP_NAME3
        '
        '
        '
        '
        Me.NGROUP_NAME3.Border.Class = "TextBoxBorder"
        Me.NGROUP_NAME3.Location = New System.Drawing.Point(229, 99)
        Me.NGROUP_NAME3.MaxLength = 30
        Me.NGROUP_NAME3.Name = "NGROUP_NAME3"
        Me.NGROUP_NAME3.Size = New System.Drawing.Size(267, 21)
        Me.NGROUP_NAME3.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(141, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "服务分类原名："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(153, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "服务分类名："
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.Controls.Add(Me.TextBoxX1)
        Me.PanelEx10.Controls.Add(Me.Label31)
        Me.PanelEx10.Controls.Add(Me.ButtonX9)
        Me.PanelEx10.Controls.Add(Me.GROUP_NAME3)
        Me.PanelEx10.Controls.Add(Me.Label16)
        Me.PanelEx10.Location = New System.Drawing.Point(285, 23)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(698, 162)
        Me.PanelEx10.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx10.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.TabIndex = 21
        '
        'TextBoxX1
        '
        '
        '
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Location = New System.Drawing.Point(229, 41)
        Me.TextBoxX1.MaxLength = 30
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(267, 21)
        Me.TextBoxX1.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(165, 46)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 12)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "分类编号："
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX9.Location = New System.Drawing.Point(518, 41)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(106, 51)
        Me.ButtonX9.TabIndex = 2
        Me.ButtonX9.Text = "新建分类"
        '
        'GROUP_NAME3
        '
        '
        '
        '
        Me.GROUP_NAME3.Border.Class = "TextBoxBorder"
        Me.GROUP_NAME3.Location = New System.Drawing.Point(229, 69)
        Me.GROUP_NAME3.MaxLength = 30
        Me.GROUP_NAME3.Name = "GROUP_NAME3"
        Me.GROUP_NAME3.Size = New System.Drawing.Size(267, 21)
        Me.GROUP_NAME3.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(153, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "服务分类名："
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "服务分类设置"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.PanelEx5)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1020, 515)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'PanelEx5
        '
        Me.PanelEx5.AutoScroll = True
        Me.PanelEx5.AutoSize = True
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.Controls.Add(Me.Deduct_a_percentage)
        Me.PanelEx5.Controls.Add(Me.RadioButton2)
        Me.PanelEx5.Controls.Add(Me.RadioButton1)
        Me.PanelEx5.Controls.Add(Me.Purchase_PRICE)
        Me.PanelEx5.Controls.Add(Me.Label18)
        Me.PanelEx5.Controls.Add(Me.PanelEx12)
        Me.PanelEx5.Controls.Add(Me.ButtonX13)
        Me.PanelEx5.Controls.Add(Me.PRODUCT_INFO_ID)
        Me.PanelEx5.Controls.Add(Me.PRODUCT_GROUP_ID)
        Me.PanelEx5.Controls.Add(Me.ButtonX6)
        Me.PanelEx5.Controls.Add(Me.ButtonX5)
        Me.PanelEx5.Controls.Add(Me.ButtonX4)
        Me.PanelEx5.Controls.Add(Me.Min_STOCK_NUM)
        Me.PanelEx5.Controls.Add(Me.STOCK_NUM)
        Me.PanelEx5.Controls.Add(Me.SALE_PRICE)
        Me.PanelEx5.Controls.Add(Me.danwei)
        Me.PanelEx5.Controls.Add(Me.PRODUCT_NAME)
        Me.PanelEx5.Controls.Add(Me.Bar_Code)
        Me.PanelEx5.Controls.Add(Me.PRODUCT_NO)
        Me.PanelEx5.Controls.Add(Me.Label26)
        Me.PanelEx5.Controls.Add(Me.Label12)
        Me.PanelEx5.Controls.Add(Me.Label25)
        Me.PanelEx5.Controls.Add(Me.Label24)
        Me.PanelEx5.Controls.Add(Me.Label11)
        Me.PanelEx5.Controls.Add(Me.Label10)
        Me.PanelEx5.Controls.Add(Me.Label9)
        Me.PanelEx5.Controls.Add(Me.Label17)
        Me.PanelEx5.Controls.Add(Me.Label27)
        Me.PanelEx5.Controls.Add(Me.Label8)
        Me.PanelEx5.Controls.Add(Me.Label7)
        Me.PanelEx5.Controls.Add(Me.Label6)
        Me.PanelEx5.Controls.Add(Me.ListViewEx2)
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(1018, 513)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 0
        '
        'Deduct_a_percentage
        '
        '
        '
        '
        Me.Deduct_a_percentage.AllowEmptyState = False
        Me.Deduct_a_percentage.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Deduct_a_percentage.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Deduct_a_percentage.Increment = 1.0R
        Me.Deduct_a_percentage.Location = New System.Drawing.Point(714, 298)
        Me.Deduct_a_percentage.MaxValue = 99999999.0R
        Me.Deduct_a_percentage.MinValue = 0R
        Me.Deduct_a_percentage.Name = "Deduct_a_percentage"
        Me.Deduct_a_percentage.Size = New System.Drawing.Size(222, 21)
        Me.Deduct_a_percentage.TabIndex = 49
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(824, 276)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton2.TabIndex = 48
        Me.RadioButton2.Text = "按金额提成"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(713, 276)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton1.TabIndex = 48
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "按比例提成"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Purchase_PRICE
        '
        '
        '
        '
        Me.Purchase_PRICE.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Purchase_PRICE.Increment = 1.0R
        Me.Purchase_PRICE.IsInputReadOnly = True
        Me.Purchase_PRICE.Location = New System.Drawing.Point(716, 396)
        Me.Purchase_PRICE.MinValue = 0R
        Me.Purchase_PRICE.Name = "Purchase_PRICE"
        Me.Purchase_PRICE.Size = New System.Drawing.Size(245, 21)
        Me.Purchase_PRICE.TabIndex = 47
        Me.Purchase_PRICE.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(645, 400)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "进货价格："
        Me.Label18.Visible = False
        '
        'PanelEx12
        '
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.ButtonFace
        Me.PanelEx12.Controls.Add(Me.ComboBoxEx1)
        Me.PanelEx12.Controls.Add(Me.Label28)
        Me.PanelEx12.Controls.Add(Me.ProductSearch)
        Me.PanelEx12.Controls.Add(Me.ProductNameOrNo)
        Me.PanelEx12.Controls.Add(Me.LabelX1)
        Me.PanelEx12.Location = New System.Drawing.Point(14, 8)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(617, 58)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.Silver
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 45
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DisplayMember = "Text"
        Me.ComboBoxEx1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.ItemHeight = 15
        Me.ComboBoxEx1.Location = New System.Drawing.Point(415, 18)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(102, 21)
        Me.ComboBoxEx1.TabIndex = 44
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(356, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 12)
        Me.Label28.TabIndex = 43
        Me.Label28.Text = "商品类别："
        '
        'ProductSearch
        '
        Me.ProductSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ProductSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ProductSearch.Location = New System.Drawing.Point(523, 17)
        Me.ProductSearch.Name = "ProductSearch"
        Me.ProductSearch.Size = New System.Drawing.Size(86, 23)
        Me.ProductSearch.TabIndex = 2
        Me.ProductSearch.Text = "查询商品"
        '
        'ProductNameOrNo
        '
        '
        '
        '
        Me.ProductNameOrNo.Border.Class = "TextBoxBorder"
        Me.ProductNameOrNo.Location = New System.Drawing.Point(167, 18)
        Me.ProductNameOrNo.Name = "ProductNameOrNo"
        Me.ProductNameOrNo.Size = New System.Drawing.Size(184, 21)
        Me.ProductNameOrNo.TabIndex = 1
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.Location = New System.Drawing.Point(7, 20)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(172, 19)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "请输入商品编号/条码或名称："
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX13.Location = New System.Drawing.Point(913, 470)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(86, 23)
        Me.ButtonX13.TabIndex = 44
        Me.ButtonX13.Text = "批量导入商品"
        '
        'PRODUCT_INFO_ID
        '
        '
        '
        '
        Me.PRODUCT_INFO_ID.Border.Class = "TextBoxBorder"
        Me.PRODUCT_INFO_ID.Location = New System.Drawing.Point(717, 443)
        Me.PRODUCT_INFO_ID.MaxLength = 30
        Me.PRODUCT_INFO_ID.Name = "PRODUCT_INFO_ID"
        Me.PRODUCT_INFO_ID.Size = New System.Drawing.Size(245, 21)
        Me.PRODUCT_INFO_ID.TabIndex = 43
        Me.PRODUCT_INFO_ID.Visible = False
        '
        'PRODUCT_GROUP_ID
        '
        Me.PRODUCT_GROUP_ID.DisplayMember = "Text"
        Me.PRODUCT_GROUP_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.PRODUCT_GROUP_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PRODUCT_GROUP_ID.FormattingEnabled = True
        Me.PRODUCT_GROUP_ID.ItemHeight = 15
        Me.PRODUCT_GROUP_ID.Location = New System.Drawing.Point(712, 22)
        Me.PRODUCT_GROUP_ID.Name = "PRODUCT_GROUP_ID"
        Me.PRODUCT_GROUP_ID.Size = New System.Drawing.Size(244, 21)
        Me.PRODUCT_GROUP_ID.TabIndex = 42
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX6.Location = New System.Drawing.Point(821, 470)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(86, 23)
        Me.ButtonX6.TabIndex = 39
        Me.ButtonX6.Text = "删除商品"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX5.Location = New System.Drawing.Point(731, 470)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(86, 23)
        Me.ButtonX5.TabIndex = 40
        Me.ButtonX5.Text = "修改商品"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX4.Location = New System.Drawing.Point(644, 470)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(83, 23)
        Me.ButtonX4.TabIndex = 41
        Me.ButtonX4.Text = "添加商品"
        '
        'Min_STOCK_NUM
        '
        '
        '
        '
        Me.Min_STOCK_NUM.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Min_STOCK_NUM.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Min_STOCK_NUM.Location = New System.Drawing.Point(714, 227)
        Me.Min_STOCK_NUM.MinValue = 0
        Me.Min_STOCK_NUM.Name = "Min_STOCK_NUM"
        Me.Min_STOCK_NUM.ShowUpDown = True
        Me.Min_STOCK_NUM.Size = New System.Drawing.Size(244, 21)
        Me.Min_STOCK_NUM.TabIndex = 37
        '
        'STOCK_NUM
        '
        '
        '
        '
        Me.STOCK_NUM.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.STOCK_NUM.Location = New System.Drawing.Point(717, 419)
        Me.STOCK_NUM.MinValue = 0
        Me.STOCK_NUM.Name = "STOCK_NUM"
        Me.STOCK_NUM.Size = New System.Drawing.Size(244, 21)
        Me.STOCK_NUM.TabIndex = 38
        Me.STOCK_NUM.Visible = False
        '
        'SALE_PRICE
        '
        '
        '
        '
        Me.SALE_PRICE.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SALE_PRICE.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SALE_PRICE.Increment = 1.0R
        Me.SALE_PRICE.Location = New System.Drawing.Point(712, 192)
        Me.SALE_PRICE.MinValue = 0R
        Me.SALE_PRICE.Name = "SALE_PRICE"
        Me.SALE_PRICE.ShowUpDown = True
        Me.SALE_PRICE.Size = New System.Drawing.Size(245, 21)
        Me.SALE_PRICE.TabIndex = 36
        '
        'danwei
        '
        '
        '
        '
        Me.danwei.Border.Class = "TextBoxBorder"
        Me.danwei.Location = New System.Drawing.Point(712, 157)
        Me.danwei.MaxLength = 30
        Me.danwei.Name = "danwei"
        Me.danwei.Size = New System.Drawing.Size(245, 21)
        Me.danwei.TabIndex = 34
        '
        'PRODUCT_NAME
        '
        '
        '
        '
        Me.PRODUCT_NAME.Border.Class = "TextBoxBorder"
        Me.PRODUCT_NAME.Location = New System.Drawing.Point(712, 123)
        Me.PRODUCT_NAME.MaxLength = 30
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.Size = New System.Drawing.Size(245, 21)
        Me.PRODUCT_NAME.TabIndex = 34
        '
        'Bar_Code
        '
        '
        '
        '
        Me.Bar_Code.Border.Class = "TextBoxBorder"
        Me.Bar_Code.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Bar_Code.Location = New System.Drawing.Point(711, 89)
        Me.Bar_Code.MaxLength = 30
        Me.Bar_Code.Name = "Bar_Code"
        Me.Bar_Code.Size = New System.Drawing.Size(245, 21)
        Me.Bar_Code.TabIndex = 35
        '
        'PRODUCT_NO
        '
        '
        '
        '
        Me.PRODUCT_NO.Border.Class = "TextBoxBorder"
        Me.PRODUCT_NO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PRODUCT_NO.Location = New System.Drawing.Point(712, 56)
        Me.PRODUCT_NO.MaxLength = 30
        Me.PRODUCT_NO.Name = "PRODUCT_NO"
        Me.PRODUCT_NO.Size = New System.Drawing.Size(245, 21)
        Me.PRODUCT_NO.TabIndex = 35
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(712, 357)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(239, 36)
        Me.Label26.TabIndex = 28
        Me.Label26.Text = "库存说明：添加商品后,进入""综合管理"">""产" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "品入库""进行商品入库。"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(714, 254)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(245, 12)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "库存说明：每销售1件商品，库存数量自动减1"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.Location = New System.Drawing.Point(939, 297)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(20, 19)
        Me.Label25.TabIndex = 27
        Me.Label25.Text = "%"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(643, 301)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 12)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "提成比例："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(642, 231)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "最低库存："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(645, 423)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "库存数量："
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(641, 196)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "销售价格："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(640, 95)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "商品条码："
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(641, 162)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 12)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "商品单位："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(641, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "商品名称："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(641, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "商品编号："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(641, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "商品类别："
        '
        'ListViewEx2
        '
        '
        '
        '
        Me.ListViewEx2.Border.Class = "ListViewBorder"
        Me.ListViewEx2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18})
        Me.ListViewEx2.FullRowSelect = True
        Me.ListViewEx2.GridLines = True
        Me.ListViewEx2.Location = New System.Drawing.Point(15, 67)
        Me.ListViewEx2.Name = "ListViewEx2"
        Me.ListViewEx2.Size = New System.Drawing.Size(616, 428)
        Me.ListViewEx2.SmallImageList = Me.ImageList1
        Me.ListViewEx2.TabIndex = 25
        Me.ListViewEx2.UseCompatibleStateImageBehavior = False
        Me.ListViewEx2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "商品编号"
        Me.ColumnHeader2.Width = 77
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "商品类别"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "商品名称   "
        Me.ColumnHeader4.Width = 96
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "销售价格"
        Me.ColumnHeader5.Width = 90
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "库存数量"
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "最低库存"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "商品条码"
        Me.ColumnHeader15.Width = 80
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "进货价格"
        Me.ColumnHeader16.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "提成比例/金额"
        Me.ColumnHeader17.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "商品单位"
        Me.ColumnHeader18.Width = 80
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "商品设置"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Name = "ColumnHeader8"
        Me.ColumnHeader8.Text = "Column"
        Me.ColumnHeader8.Width.Absolute = 150
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Execl文档|*.xls"
        Me.OpenFileDialog1.Title = "打开产品信息文档"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(28, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(255, 14)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "当前操作：商品管理>商品和服务设置"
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
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 16
        '
        'PruductSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "PruductSet"
        Me.Size = New System.Drawing.Size(1020, 570)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel4.PerformLayout()
        Me.PanelEx11.ResumeLayout(False)
        Me.PanelEx11.PerformLayout()
        CType(Me.xiaoshoujiage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STOCK_NUM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SALE_PRICE2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel3.PerformLayout()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx8.PerformLayout()
        Me.PanelEx9.ResumeLayout(False)
        Me.PanelEx9.PerformLayout()
        Me.PanelEx10.ResumeLayout(False)
        Me.PanelEx10.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel2.PerformLayout()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        CType(Me.Deduct_a_percentage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Purchase_PRICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx12.ResumeLayout(False)
        Me.PanelEx12.PerformLayout()
        CType(Me.Min_STOCK_NUM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STOCK_NUM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SALE_PRICE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
