Partial Class Consume
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tishi = New System.Windows.Forms.Label()
        Me.PanelEx14 = New DevComponents.DotNetBar.PanelEx()
        Me.jisu_huanhuo = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Delete_Enter = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX19 = New DevComponents.DotNetBar.ButtonX()
        Me.Returned_Enter = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX20 = New DevComponents.DotNetBar.ButtonX()
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX10 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ComboBoxEx2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TextBoxX11 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX14 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX15 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.PanelEx13 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Choose_returned = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx15 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX16 = New DevComponents.DotNetBar.ButtonX()
        Me.IntegerInput1 = New DevComponents.Editors.IntegerInput()
        Me.ButtonX21 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX22 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX23 = New DevComponents.DotNetBar.ButtonX()
        Me.TextBoxX16 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX17 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX18 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX19 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX20 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.youhui1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.shifu1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.yingfu1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.ListViewEx3 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Consume_MemberInfo5 = New LORRIDEX.Consume_MemberInfo()
        Me.Consume_Search5 = New LORRIDEX.Consume_Search()
        Me.PanelEx16 = New DevComponents.DotNetBar.PanelEx()
        Me.tichen_total = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRODUCT_INFO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.服务编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.服务名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.服务分类 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.扣次数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.消费积分 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.扣总次数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.员工名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.员工 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.总积分 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.销售金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yuangongID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.是否充值 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonX15 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.xiaoshuozong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX()
        Me.Service_No2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SHOPPING_GUIDE_ID2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GET_BONUS2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.KOUCHU_DEALTIME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.COMMENT2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.xiaoshou = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BUY_COUNT1 = New DevComponents.Editors.IntegerInput()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.Xiaofeijifen = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.kouchucishu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRODUCT_NAME1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRODUCT_NO1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Consume_MemberInfo3 = New LORRIDEX.Consume_MemberInfo()
        Me.Consume_Search3 = New LORRIDEX.Consume_Search()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.DataGridViewX2 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.商品编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.商品分类 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.原始价格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.最终单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.总价格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yingcang_total = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.gudingzhekou = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.MEMBER_ID1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX18 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX17 = New DevComponents.DotNetBar.ButtonX()
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MEMBER_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Service_No1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.SHOPPING_GUIDE_ID1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GET_BONUS1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.YOUHUI_MONEY1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SHISHOU_MONEY1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.COMMENT1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.YINGSHOU_MONEY1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.PanelEx11 = New DevComponents.DotNetBar.PanelEx()
        Me.BUY_COUNT = New DevComponents.Editors.IntegerInput()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.DEAR_PRICE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ZheKou1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ORIGINAL_PRICE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRODUCT_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PRODUCT_NO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Consume_MemberInfo4 = New LORRIDEX.Consume_MemberInfo()
        Me.Consume_Search4 = New LORRIDEX.Consume_Search()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Consume_MemberInfo2 = New LORRIDEX.Consume_MemberInfo()
        Me.Consume_Search2 = New LORRIDEX.Consume_Search()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.IntegerInput2 = New DevComponents.Editors.IntegerInput()
        Me.DoubleInput6 = New DevComponents.Editors.DoubleInput()
        Me.DoubleInput7 = New DevComponents.Editors.DoubleInput()
        Me.DoubleInput8 = New DevComponents.Editors.DoubleInput()
        Me.DoubleInput9 = New DevComponents.Editors.DoubleInput()
        Me.DoubleInput10 = New DevComponents.Editors.DoubleInput()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.CheckBoxX2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX27 = New DevComponents.DotNetBar.ButtonX()
        Me.Service_No = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.zhifu_jine = New System.Windows.Forms.Label()
        Me.yinfu_jifen = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonX26 = New DevComponents.DotNetBar.ButtonX()
        Me.DoubleInput12 = New DevComponents.Editors.DoubleInput()
        Me.qita = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.huiyuanka = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.DoubleInput1 = New DevComponents.Editors.DoubleInput()
        Me.DoubleInput11 = New DevComponents.Editors.DoubleInput()
        Me.dingjing = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.miandan = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.DoubleInput5 = New DevComponents.Editors.DoubleInput()
        Me.DoubleInput4 = New DevComponents.Editors.DoubleInput()
        Me.jifen = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.zhipiao = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.DoubleInput3 = New DevComponents.Editors.DoubleInput()
        Me.DoubleInput2 = New DevComponents.Editors.DoubleInput()
        Me.yinghangka = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.daijingjuan = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.MEMBER_ID2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MEMBER_NO1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX25 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX24 = New DevComponents.DotNetBar.ButtonX()
        Me.MEMBER_NAME1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ConsumePWD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GET_BONUS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.KOUCHU_CARD_BALANCE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SHISHOU_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ZheKou = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SHISHOU_CASH = New DevComponents.Editors.DoubleInput()
        Me.YINGSHOU_MONEY = New DevComponents.Editors.DoubleInput()
        Me.SHOPPING_GUIDE_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.CheckPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.COMMENT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ZhaoLing = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.YOUHUI_MONEY = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Consume_MemberInfo1 = New LORRIDEX.Consume_MemberInfo()
        Me.Consume_Search1 = New LORRIDEX.Consume_Search()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument3 = New System.Drawing.Printing.PrintDocument()
        Me.PanelEx6.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.PanelEx14.SuspendLayout()
        Me.PanelEx13.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.PanelEx15.SuspendLayout()
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx16.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx7.SuspendLayout()
        Me.PanelEx12.SuspendLayout()
        CType(Me.BUY_COUNT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        Me.PanelEx9.SuspendLayout()
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx10.SuspendLayout()
        Me.PanelEx11.SuspendLayout()
        CType(Me.BUY_COUNT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        CType(Me.IntegerInput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DoubleInput12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHISHOU_CASH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YINGSHOU_MONEY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx6
        '
        Me.PanelEx6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.Controls.Add(Me.Label4)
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
        Me.PanelEx6.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(28, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(210, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "当前操作：会员管理>会员消费"
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Location = New System.Drawing.Point(5, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1010, 571)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl1.TabIndex = 98
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.AutoSize = True
        Me.TabControlPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.TabControlPanel4.Controls.Add(Me.tishi)
        Me.TabControlPanel4.Controls.Add(Me.PanelEx14)
        Me.TabControlPanel4.Controls.Add(Me.PanelEx13)
        Me.TabControlPanel4.Controls.Add(Me.Consume_MemberInfo5)
        Me.TabControlPanel4.Controls.Add(Me.Consume_Search5)
        Me.TabControlPanel4.Controls.Add(Me.PanelEx16)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(1010, 546)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tishi.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.Red
        Me.tishi.Location = New System.Drawing.Point(607, 21)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(365, 12)
        Me.tishi.TabIndex = 274
        Me.tishi.Text = "对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！"
        Me.tishi.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.tishi.Visible = False
        '
        'PanelEx14
        '
        Me.PanelEx14.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx14.Controls.Add(Me.jisu_huanhuo)
        Me.PanelEx14.Controls.Add(Me.LabelX1)
        Me.PanelEx14.Controls.Add(Me.Delete_Enter)
        Me.PanelEx14.Controls.Add(Me.ButtonX19)
        Me.PanelEx14.Controls.Add(Me.Returned_Enter)
        Me.PanelEx14.Controls.Add(Me.ButtonX20)
        Me.PanelEx14.Controls.Add(Me.TextBoxX9)
        Me.PanelEx14.Controls.Add(Me.TextBoxX10)
        Me.PanelEx14.Controls.Add(Me.Label62)
        Me.PanelEx14.Controls.Add(Me.ComboBoxEx2)
        Me.PanelEx14.Controls.Add(Me.TextBoxX11)
        Me.PanelEx14.Controls.Add(Me.TextBoxX14)
        Me.PanelEx14.Controls.Add(Me.TextBoxX15)
        Me.PanelEx14.Controls.Add(Me.Label69)
        Me.PanelEx14.Controls.Add(Me.Label70)
        Me.PanelEx14.Controls.Add(Me.Label71)
        Me.PanelEx14.Controls.Add(Me.Label74)
        Me.PanelEx14.Location = New System.Drawing.Point(274, 421)
        Me.PanelEx14.Name = "PanelEx14"
        Me.PanelEx14.Size = New System.Drawing.Size(729, 112)
        Me.PanelEx14.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx14.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx14.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx14.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx14.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx14.Style.GradientAngle = 90
        Me.PanelEx14.TabIndex = 40
        '
        'jisu_huanhuo
        '
        Me.jisu_huanhuo.ForeColor = System.Drawing.Color.Red
        Me.jisu_huanhuo.Location = New System.Drawing.Point(131, 79)
        Me.jisu_huanhuo.Name = "jisu_huanhuo"
        Me.jisu_huanhuo.Size = New System.Drawing.Size(86, 15)
        Me.jisu_huanhuo.TabIndex = 44
        Me.jisu_huanhuo.Text = "0 件"
        '
        'LabelX1
        '
        Me.LabelX1.ForeColor = System.Drawing.Color.Red
        Me.LabelX1.Location = New System.Drawing.Point(19, 79)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(119, 15)
        Me.LabelX1.TabIndex = 43
        Me.LabelX1.Text = "已选择换货产品为："
        '
        'Delete_Enter
        '
        Me.Delete_Enter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Delete_Enter.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.Delete_Enter.Enabled = False
        Me.Delete_Enter.Location = New System.Drawing.Point(541, 48)
        Me.Delete_Enter.Name = "Delete_Enter"
        Me.Delete_Enter.Size = New System.Drawing.Size(150, 41)
        Me.Delete_Enter.TabIndex = 42
        Me.Delete_Enter.Text = "删除选中商品"
        '
        'ButtonX19
        '
        Me.ButtonX19.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX19.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX19.Enabled = False
        Me.ButtonX19.Location = New System.Drawing.Point(365, 145)
        Me.ButtonX19.Name = "ButtonX19"
        Me.ButtonX19.Size = New System.Drawing.Size(150, 35)
        Me.ButtonX19.TabIndex = 29
        Me.ButtonX19.Text = "删除选中商品"
        '
        'Returned_Enter
        '
        Me.Returned_Enter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Returned_Enter.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.Returned_Enter.Enabled = False
        Me.Returned_Enter.Location = New System.Drawing.Point(381, 48)
        Me.Returned_Enter.Name = "Returned_Enter"
        Me.Returned_Enter.Size = New System.Drawing.Size(154, 41)
        Me.Returned_Enter.TabIndex = 41
        Me.Returned_Enter.Text = "确认退换"
        '
        'ButtonX20
        '
        Me.ButtonX20.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX20.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX20.Enabled = False
        Me.ButtonX20.Location = New System.Drawing.Point(205, 145)
        Me.ButtonX20.Name = "ButtonX20"
        Me.ButtonX20.Size = New System.Drawing.Size(154, 35)
        Me.ButtonX20.TabIndex = 28
        Me.ButtonX20.Text = "确认支付"
        '
        'TextBoxX9
        '
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Location = New System.Drawing.Point(533, 16)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.Size = New System.Drawing.Size(159, 21)
        Me.TextBoxX9.TabIndex = 39
        '
        'TextBoxX10
        '
        Me.TextBoxX10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX10.Location = New System.Drawing.Point(552, 16)
        Me.TextBoxX10.MaxLength = 50
        Me.TextBoxX10.Name = "TextBoxX10"
        Me.TextBoxX10.Size = New System.Drawing.Size(0, 14)
        Me.TextBoxX10.TabIndex = 28
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(470, 20)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(65, 12)
        Me.Label62.TabIndex = 29
        Me.Label62.Text = "服务单号："
        '
        'ComboBoxEx2
        '
        Me.ComboBoxEx2.DisplayMember = "Text"
        Me.ComboBoxEx2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx2.FormattingEnabled = True
        Me.ComboBoxEx2.ItemHeight = 15
        Me.ComboBoxEx2.Location = New System.Drawing.Point(374, 16)
        Me.ComboBoxEx2.Name = "ComboBoxEx2"
        Me.ComboBoxEx2.Size = New System.Drawing.Size(82, 21)
        Me.ComboBoxEx2.TabIndex = 15
        '
        'TextBoxX11
        '
        Me.TextBoxX11.Border.Class = "TextBoxBorder"
        Me.TextBoxX11.Location = New System.Drawing.Point(263, 17)
        Me.TextBoxX11.Name = "TextBoxX11"
        Me.TextBoxX11.ReadOnly = True
        Me.TextBoxX11.Size = New System.Drawing.Size(45, 21)
        Me.TextBoxX11.TabIndex = 14
        Me.TextBoxX11.Text = "0.00"
        '
        'TextBoxX14
        '
        Me.TextBoxX14.Border.Class = "TextBoxBorder"
        Me.TextBoxX14.Location = New System.Drawing.Point(80, 49)
        Me.TextBoxX14.Name = "TextBoxX14"
        Me.TextBoxX14.Size = New System.Drawing.Size(291, 21)
        Me.TextBoxX14.TabIndex = 29
        '
        'TextBoxX15
        '
        Me.TextBoxX15.Border.Class = "TextBoxBorder"
        Me.TextBoxX15.Location = New System.Drawing.Point(105, 18)
        Me.TextBoxX15.Name = "TextBoxX15"
        Me.TextBoxX15.ReadOnly = True
        Me.TextBoxX15.Size = New System.Drawing.Size(57, 21)
        Me.TextBoxX15.TabIndex = 11
        Me.TextBoxX15.Text = "0.00"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(177, 22)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(89, 12)
        Me.Label69.TabIndex = 27
        Me.Label69.Text = "退换积分差价："
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(19, 54)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(65, 12)
        Me.Label70.TabIndex = 27
        Me.Label70.Text = "退换备注："
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(327, 22)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(41, 12)
        Me.Label71.TabIndex = 27
        Me.Label71.Text = "员工："
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(19, 22)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(89, 12)
        Me.Label74.TabIndex = 27
        Me.Label74.Text = "退换金额差价："
        '
        'PanelEx13
        '
        Me.PanelEx13.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx13.Controls.Add(Me.GroupPanel1)
        Me.PanelEx13.Location = New System.Drawing.Point(274, 131)
        Me.PanelEx13.Name = "PanelEx13"
        Me.PanelEx13.Size = New System.Drawing.Size(729, 300)
        Me.PanelEx13.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx13.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx13.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx13.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx13.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx13.Style.GradientAngle = 90
        Me.PanelEx13.TabIndex = 39
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.Label61)
        Me.GroupPanel1.Controls.Add(Me.Label60)
        Me.GroupPanel1.Controls.Add(Me.Choose_returned)
        Me.GroupPanel1.Controls.Add(Me.PanelEx15)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX3)
        Me.GroupPanel1.Controls.Add(Me.youhui1)
        Me.GroupPanel1.Controls.Add(Me.shifu1)
        Me.GroupPanel1.Controls.Add(Me.yingfu1)
        Me.GroupPanel1.Controls.Add(Me.Label56)
        Me.GroupPanel1.Controls.Add(Me.Label57)
        Me.GroupPanel1.Controls.Add(Me.Label58)
        Me.GroupPanel1.Controls.Add(Me.Label59)
        Me.GroupPanel1.Controls.Add(Me.ListViewEx3)
        Me.GroupPanel1.Location = New System.Drawing.Point(9, 7)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(711, 277)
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
        Me.GroupPanel1.TabIndex = 29
        Me.GroupPanel1.Text = "产品退货"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Red
        Me.Label61.Location = New System.Drawing.Point(43, 235)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(473, 12)
        Me.Label61.TabIndex = 41
        Me.Label61.Text = "则按产品销售价格来算； 2、如果需要换货则需要在""选择换货产品""中选择要换的商品。"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Red
        Me.Label60.Location = New System.Drawing.Point(13, 216)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(503, 12)
        Me.Label60.TabIndex = 41
        Me.Label60.Text = "提示:1、当退货时如果有该会员消费记录，则""购买价""按消费记录中价格来算，没有消费记录;"
        '
        'Choose_returned
        '
        Me.Choose_returned.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Choose_returned.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.Choose_returned.Enabled = False
        Me.Choose_returned.Location = New System.Drawing.Point(563, 186)
        Me.Choose_returned.Name = "Choose_returned"
        Me.Choose_returned.Size = New System.Drawing.Size(135, 59)
        Me.Choose_returned.TabIndex = 43
        Me.Choose_returned.Text = "选择换货产品"
        '
        'PanelEx15
        '
        Me.PanelEx15.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx15.Controls.Add(Me.ButtonX16)
        Me.PanelEx15.Controls.Add(Me.IntegerInput1)
        Me.PanelEx15.Controls.Add(Me.ButtonX21)
        Me.PanelEx15.Controls.Add(Me.ButtonX22)
        Me.PanelEx15.Controls.Add(Me.ButtonX23)
        Me.PanelEx15.Controls.Add(Me.TextBoxX16)
        Me.PanelEx15.Controls.Add(Me.TextBoxX17)
        Me.PanelEx15.Controls.Add(Me.TextBoxX18)
        Me.PanelEx15.Controls.Add(Me.TextBoxX19)
        Me.PanelEx15.Controls.Add(Me.TextBoxX20)
        Me.PanelEx15.Controls.Add(Me.Label75)
        Me.PanelEx15.Controls.Add(Me.Label76)
        Me.PanelEx15.Controls.Add(Me.Label77)
        Me.PanelEx15.Controls.Add(Me.Label78)
        Me.PanelEx15.Controls.Add(Me.Label79)
        Me.PanelEx15.Controls.Add(Me.Label80)
        Me.PanelEx15.Location = New System.Drawing.Point(3, 4)
        Me.PanelEx15.Name = "PanelEx15"
        Me.PanelEx15.Size = New System.Drawing.Size(695, 69)
        Me.PanelEx15.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx15.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx15.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx15.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx15.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx15.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx15.Style.GradientAngle = 90
        Me.PanelEx15.TabIndex = 39
        '
        'ButtonX16
        '
        Me.ButtonX16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX16.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX16.Enabled = False
        Me.ButtonX16.Location = New System.Drawing.Point(593, 11)
        Me.ButtonX16.Name = "ButtonX16"
        Me.ButtonX16.Size = New System.Drawing.Size(92, 21)
        Me.ButtonX16.TabIndex = 44
        Me.ButtonX16.Text = "查询消费记录"
        '
        'IntegerInput1
        '
        '
        '
        '
        Me.IntegerInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntegerInput1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.IntegerInput1.Location = New System.Drawing.Point(269, 40)
        Me.IntegerInput1.Name = "IntegerInput1"
        Me.IntegerInput1.ShowUpDown = True
        Me.IntegerInput1.Size = New System.Drawing.Size(71, 21)
        Me.IntegerInput1.TabIndex = 6
        Me.IntegerInput1.Value = 1
        '
        'ButtonX21
        '
        Me.ButtonX21.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX21.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX21.Enabled = False
        Me.ButtonX21.Location = New System.Drawing.Point(479, 11)
        Me.ButtonX21.Name = "ButtonX21"
        Me.ButtonX21.Size = New System.Drawing.Size(106, 21)
        Me.ButtonX21.TabIndex = 5
        Me.ButtonX21.Text = "加入到购买列表"
        '
        'ButtonX22
        '
        Me.ButtonX22.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX22.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX22.Enabled = False
        Me.ButtonX22.Location = New System.Drawing.Point(372, 11)
        Me.ButtonX22.Name = "ButtonX22"
        Me.ButtonX22.Size = New System.Drawing.Size(101, 21)
        Me.ButtonX22.TabIndex = 4
        Me.ButtonX22.Text = "手工选择商品"
        '
        'ButtonX23
        '
        Me.ButtonX23.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX23.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX23.Enabled = False
        Me.ButtonX23.Location = New System.Drawing.Point(291, 11)
        Me.ButtonX23.Name = "ButtonX23"
        Me.ButtonX23.Size = New System.Drawing.Size(75, 21)
        Me.ButtonX23.TabIndex = 3
        Me.ButtonX23.Text = "扫码"
        '
        'TextBoxX16
        '
        Me.TextBoxX16.Border.Class = "TextBoxBorder"
        Me.TextBoxX16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX16.Location = New System.Drawing.Point(621, 41)
        Me.TextBoxX16.Name = "TextBoxX16"
        Me.TextBoxX16.ReadOnly = True
        Me.TextBoxX16.Size = New System.Drawing.Size(64, 21)
        Me.TextBoxX16.TabIndex = 9
        Me.TextBoxX16.Text = "0.00"
        '
        'TextBoxX17
        '
        Me.TextBoxX17.Border.Class = "TextBoxBorder"
        Me.TextBoxX17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX17.Location = New System.Drawing.Point(531, 40)
        Me.TextBoxX17.Name = "TextBoxX17"
        Me.TextBoxX17.ReadOnly = True
        Me.TextBoxX17.Size = New System.Drawing.Size(34, 21)
        Me.TextBoxX17.TabIndex = 8
        '
        'TextBoxX18
        '
        Me.TextBoxX18.Border.Class = "TextBoxBorder"
        Me.TextBoxX18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX18.Location = New System.Drawing.Point(417, 40)
        Me.TextBoxX18.Name = "TextBoxX18"
        Me.TextBoxX18.ReadOnly = True
        Me.TextBoxX18.Size = New System.Drawing.Size(64, 21)
        Me.TextBoxX18.TabIndex = 7
        Me.TextBoxX18.Text = "0.00"
        '
        'TextBoxX19
        '
        Me.TextBoxX19.Border.Class = "TextBoxBorder"
        Me.TextBoxX19.Location = New System.Drawing.Point(80, 40)
        Me.TextBoxX19.Name = "TextBoxX19"
        Me.TextBoxX19.ReadOnly = True
        Me.TextBoxX19.Size = New System.Drawing.Size(113, 21)
        Me.TextBoxX19.TabIndex = 29
        '
        'TextBoxX20
        '
        Me.TextBoxX20.Border.Class = "TextBoxBorder"
        Me.TextBoxX20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX20.Location = New System.Drawing.Point(110, 11)
        Me.TextBoxX20.MaxLength = 50
        Me.TextBoxX20.Name = "TextBoxX20"
        Me.TextBoxX20.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxX20.TabIndex = 2
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(572, 44)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
