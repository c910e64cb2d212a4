Partial Class ConsumeStat1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConsumeStat1))
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.shanchu1 = New DevComponents.DotNetBar.ButtonX
        Me.huiyuan_xuanze = New DevComponents.DotNetBar.ButtonX
        Me.OPERATOR_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.EndData = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.StarData = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dunhuanjinge = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.DataGridViewX4 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.jinfendunxianjin = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.jifen_2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label54 = New System.Windows.Forms.Label
        Me.qita_2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.zongqiankuan = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.miandan_2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DataGridViewX2 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.欠款金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.代金券消费 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.银行卡消费 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.积分消费 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.积分换现金 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支票消费 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.订金消费 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.免单0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.其它消费 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label49 = New System.Windows.Forms.Label
        Me.YOUHUI_MONEY1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.dingjing_2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KOUCHU_DEALTIME1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label50 = New System.Windows.Forms.Label
        Me.SHISHOU_CASH1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.zhipiao_2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GET_BONUS1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label51 = New System.Windows.Forms.Label
        Me.SHISHOU_MONEY1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.yinghangka_2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KOUCHU_CARD_BALANCE1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label52 = New System.Windows.Forms.Label
        Me.YINGSHOU_MONEY1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.daijingjuan_2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.MEMBER_NO1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.EndData1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.StarData1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label65 = New System.Windows.Forms.Label
        Me.tiche_zong = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.shishou_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.suliang_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label31 = New System.Windows.Forms.Label
        Me.xianshi = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label33 = New System.Windows.Forms.Label
        Me.DataGridViewX3 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.会员编号NO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.会员姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品类别 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.单项价格 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.提成比例 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.提成类型 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.提成金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.员工编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.员工姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx
        Me.SHOPPING_GUIDE_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Label34 = New System.Windows.Forms.Label
        Me.huiyuan_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label32 = New System.Windows.Forms.Label
        Me.PRODUCT_GROUP_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Label37 = New System.Windows.Forms.Label
        Me.PRODUCT_GROUP_ID2 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Label38 = New System.Windows.Forms.Label
        Me.CheckBoxX2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.shangping_text1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DateTime_track1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.DateTime_track = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.qiankuan = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.jifen_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.YOUHUI_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SHISHOU_CASH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KOUCHU_CARD_BALANCE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SHISHOU_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KOUCHU_DEALTIME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GET_BONUS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.shijishoujinge = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label68 = New System.Windows.Forms.Label
        Me.qita_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label47 = New System.Windows.Forms.Label
        Me.YINGSHOU_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.miandan_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.dingjing_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.zhipiao_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.yinghuangka_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label36 = New System.Windows.Forms.Label
        Me.daijingjuan_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.会员编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.消费时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.应收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.实收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.欠款 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.优惠金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.收款现金金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.扣除卡内金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.扣除消费次数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.服务总金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.代金券 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.银行卡 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.积分支付 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.积分兑换现金 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支票 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.订金 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.免单 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.其它 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.获得积分 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支付类别 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支付方式 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.服务单号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.操作员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.EndData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StarData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx8.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.DataGridViewX4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel5.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.EndData1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StarData1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        CType(Me.DataGridViewX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx7.SuspendLayout()
        CType(Me.DateTime_track1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTime_track, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Location = New System.Drawing.Point(11, 48)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1020, 609)
        Me.TabControl1.Style = CType(9, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl1.TabIndex = 123
        Me.TabControl1.TabLayoutType = CType(1, DevComponents.DotNetBar.eTabLayoutType)
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1020, 584)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoScroll = True
        Me.PanelEx1.AutoSize = True
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.Controls.Add(Me.dunhuanjinge)
        Me.PanelEx1.Controls.Add(Me.PanelEx8)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1018, 582)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.Controls.Add(Me.Label67)
        Me.PanelEx3.Controls.Add(Me.Label66)
        Me.PanelEx3.Controls.Add(Me.shanchu1)
        Me.PanelEx3.Controls.Add(Me.huiyuan_xuanze)
        Me.PanelEx3.Controls.Add(Me.OPERATOR_ID)
        Me.PanelEx3.Controls.Add(Me.MEMBER_NO)
        Me.PanelEx3.Controls.Add(Me.EndData)
        Me.PanelEx3.Controls.Add(Me.StarData)
        Me.PanelEx3.Controls.Add(Me.ButtonX2)
        Me.PanelEx3.Controls.Add(Me.ButtonX1)
        Me.PanelEx3.Controls.Add(Me.Label4)
        Me.PanelEx3.Controls.Add(Me.Label2)
        Me.PanelEx3.Controls.Add(Me.Label6)
        Me.PanelEx3.Controls.Add(Me.Label7)
        Me.PanelEx3.Controls.Add(Me.Label5)
        Me.PanelEx3.Controls.Add(Me.Label1)
        Me.PanelEx3.Location = New System.Drawing.Point(10, 7)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1000, 70)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 261
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Red
        Me.Label67.Location = New System.Drawing.Point(49, 55)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(797, 12)
        Me.Label67.TabIndex = 18
        Me.Label67.Text = "5.删除只能删除商品记录，对于服务不能删除；6.商品删除时如果删除商品在库存中不存在将无法删除；7.删除后商品库存将自动加入删除商品数量。"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label66.Location = New System.Drawing.Point(911, 41)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(77, 12)
        Me.Label66.TabIndex = 17
        Me.Label66.Text = "打开删除权限"
        '
        'shanchu1
        '
        Me.shanchu1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.shanchu1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.shanchu1.Location = New System.Drawing.Point(935, 7)
        Me.shanchu1.Name = "shanchu1"
        Me.shanchu1.Size = New System.Drawing.Size(49, 23)
        Me.shanchu1.TabIndex = 16
        Me.shanchu1.Text = " 删除"
        '
        'huiyuan_xuanze
        '
        Me.huiyuan_xuanze.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.huiyuan_xuanze.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.huiyuan_xuanze.Location = New System.Drawing.Point(689, 9)
        Me.huiyuan_xuanze.Name = "huiyuan_xuanze"
        Me.huiyuan_xuanze.Size = New System.Drawing.Size(55, 20)
        Me.huiyuan_xuanze.TabIndex = 5
        Me.huiyuan_xuanze.Text = "会员选择"
        '
        'OPERATOR_ID
        '
        Me.OPERATOR_ID.DisplayMember = "Text"
        Me.OPERATOR_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.OPERATOR_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OPERATOR_ID.FormattingEnabled = True
        Me.OPERATOR_ID.ItemHeight = 15
        Me.OPERATOR_ID.Location = New System.Drawing.Point(401, 9)
        Me.OPERATOR_ID.Name = "OPERATOR_ID"
        Me.OPERATOR_ID.Size = New System.Drawing.Size(103, 21)
        Me.OPERATOR_ID.TabIndex = 3
        '
        'MEMBER_NO
        '
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MEMBER_NO.Location = New System.Drawing.Point(605, 9)
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.Size = New System.Drawing.Size(82, 21)
        Me.MEMBER_NO.TabIndex = 4
        '
        'EndData
        '
        '
        '
        '
        Me.EndData.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndData.ButtonDropDown.Visible = True
        Me.EndData.Location = New System.Drawing.Point(229, 9)
        '
        '
        '
        Me.EndData.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.EndData.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.EndData.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndData.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.EndData.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.EndData.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.EndData.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.EndData.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndData.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.EndData.MonthCalendar.TodayButtonVisible = True
        Me.EndData.Name = "EndData"
        Me.EndData.Size = New System.Drawing.Size(113, 21)
        Me.EndData.TabIndex = 2
        Me.EndData.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        '
        'StarData
        '
        '
        '
        '
        Me.StarData.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.StarData.ButtonDropDown.Visible = True
        Me.StarData.Location = New System.Drawing.Point(95, 9)
        '
        '
        '
        Me.StarData.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.StarData.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.StarData.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.StarData.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.StarData.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.StarData.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.StarData.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.StarData.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.StarData.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.StarData.MonthCalendar.TodayButtonVisible = True
        Me.StarData.Name = "StarData"
        Me.StarData.Size = New System.Drawing.Size(108, 21)
        Me.StarData.TabIndex = 1
        Me.StarData.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(819, 7)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(110, 23)
        Me.ButtonX2.TabIndex = 7
        Me.ButtonX2.Text = "导出统计结果Excel"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(753, 7)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(60, 23)
        Me.ButtonX1.TabIndex = 6
        Me.ButtonX1.Text = "统计"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(76, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "从"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(207, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "到"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(13, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(887, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "提示：1.操作员、会员卡号、姓名可以不填写； 2.""导出统计结果""只是针对会员消费统计中的记录；3.单击统计记录可查看该项明细；4.如果删除记录则需输入" & _
            "密码；"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(512, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "会员卡号/姓名："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(350, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "操作员："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "日期范围："
        '
        'dunhuanjinge
        '
        Me.dunhuanjinge.Border.Class = "TextBoxBorder"
        Me.dunhuanjinge.Location = New System.Drawing.Point(20, 560)
        Me.dunhuanjinge.Name = "dunhuanjinge"
        Me.dunhuanjinge.ReadOnly = True
        Me.dunhuanjinge.Size = New System.Drawing.Size(45, 21)
        Me.dunhuanjinge.TabIndex = 260
        Me.dunhuanjinge.Text = "0"
        Me.dunhuanjinge.Visible = False
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.Controls.Add(Me.GroupPanel1)
        Me.PanelEx8.Controls.Add(Me.GroupPanel5)
        Me.PanelEx8.Location = New System.Drawing.Point(10, 81)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(1000, 485)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 259
        '
        'GroupPanel1
        '
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.DataGridViewX4)
        Me.GroupPanel1.Location = New System.Drawing.Point(5, 347)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(989, 134)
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
        Me.GroupPanel1.TabIndex = 1
        Me.GroupPanel1.Text = "会员单笔消费明细"
        '
        'DataGridViewX4
        '
        Me.DataGridViewX4.AllowUserToAddRows = False
        Me.DataGridViewX4.AllowUserToDeleteRows = False
        Me.DataGridViewX4.AllowUserToOrderColumns = True
        Me.DataGridViewX4.AllowUserToResizeRows = False
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewX4.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX4.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewX4.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX4.Location = New System.Drawing.Point(2, 2)
        Me.DataGridViewX4.MultiSelect = False
        Me.DataGridViewX4.Name = "DataGridViewX4"
        Me.DataGridViewX4.PaintEnhancedSelection = False
        Me.DataGridViewX4.ReadOnly = True
        Me.DataGridViewX4.RowHeadersVisible = False
        Me.DataGridViewX4.RowTemplate.Height = 23
        Me.DataGridViewX4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX4.Size = New System.Drawing.Size(978, 105)
        Me.DataGridViewX4.TabIndex = 158
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "流水号"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 110
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "日期"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "会员编号NO"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 90
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "会员姓名"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "商品编号"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "商品类别"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "商品名称"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 70
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "实收金额"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 90
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "提成比例"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "提成类型"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "提成金额"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 90
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "员工编号"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 80
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "员工姓名"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 90
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "支付方式"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "备注"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "操作员"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'GroupPanel5
        '
        '
        '
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.qiankuan)
        Me.GroupPanel5.Controls.Add(Me.jifen_1)
        Me.GroupPanel5.Controls.Add(Me.YOUHUI_MONEY)
        Me.GroupPanel5.Controls.Add(Me.SHISHOU_CASH)
        Me.GroupPanel5.Controls.Add(Me.KOUCHU_CARD_BALANCE)
        Me.GroupPanel5.Controls.Add(Me.SHISHOU_MONEY)
        Me.GroupPanel5.Controls.Add(Me.KOUCHU_DEALTIME)
        Me.GroupPanel5.Controls.Add(Me.GET_BONUS)
        Me.GroupPanel5.Controls.Add(Me.shijishoujinge)
        Me.GroupPanel5.Controls.Add(Me.Label68)
        Me.GroupPanel5.Controls.Add(Me.qita_1)
        Me.GroupPanel5.Controls.Add(Me.Label47)
        Me.GroupPanel5.Controls.Add(Me.YINGSHOU_MONEY)
        Me.GroupPanel5.Controls.Add(Me.miandan_1)
        Me.GroupPanel5.Controls.Add(Me.Label15)
        Me.GroupPanel5.Controls.Add(Me.Label46)
        Me.GroupPanel5.Controls.Add(Me.Label14)
        Me.GroupPanel5.Controls.Add(Me.dingjing_1)
        Me.GroupPanel5.Controls.Add(Me.Label13)
        Me.GroupPanel5.Controls.Add(Me.Label45)
        Me.GroupPanel5.Controls.Add(Me.Label12)
        Me.GroupPanel5.Controls.Add(Me.zhipiao_1)
        Me.GroupPanel5.Controls.Add(Me.Label11)
        Me.GroupPanel5.Controls.Add(Me.Label44)
        Me.GroupPanel5.Controls.Add(Me.Label10)
        Me.GroupPanel5.Controls.Add(Me.Label9)
        Me.GroupPanel5.Controls.Add(Me.Label43)
        Me.GroupPanel5.Controls.Add(Me.yinghuangka_1)
        Me.GroupPanel5.Controls.Add(Me.Label36)
        Me.GroupPanel5.Controls.Add(Me.daijingjuan_1)
        Me.GroupPanel5.Controls.Add(Me.Label35)
        Me.GroupPanel5.Controls.Add(Me.Label25)
        Me.GroupPanel5.Controls.Add(Me.DataGridViewX1)
        Me.GroupPanel5.Location = New System.Drawing.Point(5, 4)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(990, 340)
        '
        '
        '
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
        Me.GroupPanel5.TabIndex = 0
        Me.GroupPanel5.Text = "会员消费统计"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "会员消费统计"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.PanelEx2)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1020, 584)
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
        'PanelEx2
        '
        Me.PanelEx2.AutoScroll = True
        Me.PanelEx2.AutoSize = True
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.jinfendunxianjin)
        Me.PanelEx2.Controls.Add(Me.jifen_2)
        Me.PanelEx2.Controls.Add(Me.Label54)
        Me.PanelEx2.Controls.Add(Me.qita_2)
        Me.PanelEx2.Controls.Add(Me.zongqiankuan)
        Me.PanelEx2.Controls.Add(Me.Label48)
        Me.PanelEx2.Controls.Add(Me.Label26)
        Me.PanelEx2.Controls.Add(Me.miandan_2)
        Me.PanelEx2.Controls.Add(Me.DataGridViewX2)
        Me.PanelEx2.Controls.Add(Me.Label49)
        Me.PanelEx2.Controls.Add(Me.YOUHUI_MONEY1)
        Me.PanelEx2.Controls.Add(Me.dingjing_2)
        Me.PanelEx2.Controls.Add(Me.KOUCHU_DEALTIME1)
        Me.PanelEx2.Controls.Add(Me.Label50)
        Me.PanelEx2.Controls.Add(Me.SHISHOU_CASH1)
        Me.PanelEx2.Controls.Add(Me.zhipiao_2)
        Me.PanelEx2.Controls.Add(Me.GET_BONUS1)
        Me.PanelEx2.Controls.Add(Me.Label51)
        Me.PanelEx2.Controls.Add(Me.SHISHOU_MONEY1)
        Me.PanelEx2.Controls.Add(Me.yinghangka_2)
        Me.PanelEx2.Controls.Add(Me.KOUCHU_CARD_BALANCE1)
        Me.PanelEx2.Controls.Add(Me.Label52)
        Me.PanelEx2.Controls.Add(Me.YINGSHOU_MONEY1)
        Me.PanelEx2.Controls.Add(Me.daijingjuan_2)
        Me.PanelEx2.Controls.Add(Me.Label16)
        Me.PanelEx2.Controls.Add(Me.Label53)
        Me.PanelEx2.Controls.Add(Me.Label17)
        Me.PanelEx2.Controls.Add(Me.Label18)
        Me.PanelEx2.Controls.Add(Me.Label19)
        Me.PanelEx2.Controls.Add(Me.Label20)
        Me.PanelEx2.Controls.Add(Me.Label21)
        Me.PanelEx2.Controls.Add(Me.Label22)
        Me.PanelEx2.Controls.Add(Me.PanelEx4)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1018, 582)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'jinfendunxianjin
        '
        Me.jinfendunxianjin.Border.Class = "TextBoxBorder"
        Me.jinfendunxianjin.Location = New System.Drawing.Point(681, 553)
        Me.jinfendunxianjin.Name = "jinfendunxianjin"
        Me.jinfendunxianjin.ReadOnly = True
        Me.jinfendunxianjin.Size = New System.Drawing.Size(102, 21)
        Me.jinfendunxianjin.TabIndex = 89
        Me.jinfendunxianjin.Text = "0"
        Me.jinfendunxianjin.Visible = False
        '
        'jifen_2
        '
        Me.jifen_2.Border.Class = "TextBoxBorder"
        Me.jifen_2.Location = New System.Drawing.Point(494, 501)
        Me.jifen_2.Name = "jifen_2"
        Me.jifen_2.ReadOnly = True
        Me.jifen_2.Size = New System.Drawing.Size(96, 21)
        Me.jifen_2.TabIndex = 88
        Me.jifen_2.Text = "0"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(411, 506)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(77, 12)
        Me.Label54.TabIndex = 87
        Me.Label54.Text = "总积分消费："
        '
        'qita_2
        '
        Me.qita_2.Border.Class = "TextBoxBorder"
        Me.qita_2.Location = New System.Drawing.Point(878, 525)
        Me.qita_2.Name = "qita_2"
        Me.qita_2.ReadOnly = True
        Me.qita_2.Size = New System.Drawing.Size(102, 21)
        Me.qita_2.TabIndex = 86
        Me.qita_2.Text = "0"
        '
        'zongqiankuan
        '
        Me.zongqiankuan.Border.Class = "TextBoxBorder"
        Me.zongqiankuan.Location = New System.Drawing.Point(96, 527)
        Me.zongqiankuan.Name = "zongqiankuan"
        Me.zongqiankuan.ReadOnly = True
        Me.zongqiankuan.Size = New System.Drawing.Size(91, 21)
        Me.zongqiankuan.TabIndex = 55
        Me.zongqiankuan.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(804, 531)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 12)
        Me.Label48.TabIndex = 85
        Me.Label48.Text = "总其它消费："
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(13, 531)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 12)
        Me.Label26.TabIndex = 54
        Me.Label26.Text = "总欠款金额："
        '
        'miandan_2
        '
        Me.miandan_2.Border.Class = "TextBoxBorder"
        Me.miandan_2.Location = New System.Drawing.Point(682, 525)
        Me.miandan_2.Name = "miandan_2"
        Me.miandan_2.ReadOnly = True
        Me.miandan_2.Size = New System.Drawing.Size(102, 21)
        Me.miandan_2.TabIndex = 84
        Me.miandan_2.Text = "0"
        '
        'DataGridViewX2
        '
        Me.DataGridViewX2.AllowUserToAddRows = False
        Me.DataGridViewX2.AllowUserToDeleteRows = False
        Me.DataGridViewX2.AllowUserToOrderColumns = True
        Me.DataGridViewX2.AllowUserToResizeRows = False
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewX2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.欠款金额, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.代金券消费, Me.银行卡消费, Me.积分消费, Me.积分换现金, Me.支票消费, Me.订金消费, Me.免单0, Me.其它消费, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX2.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewX2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX2.Location = New System.Drawing.Point(12, 78)
        Me.DataGridViewX2.MultiSelect = False
        Me.DataGridViewX2.Name = "DataGridViewX2"
        Me.DataGridViewX2.PaintEnhancedSelection = False
        Me.DataGridViewX2.ReadOnly = True
        Me.DataGridViewX2.RowHeadersVisible = False
        Me.DataGridViewX2.RowTemplate.Height = 23
        Me.DataGridViewX2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX2.Size = New System.Drawing.Size(991, 392)
        Me.DataGridViewX2.TabIndex = 5
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "会员卡号"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 110
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "会员姓名"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "应收金额"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 90
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "实收金额"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 90
        '
        '欠款金额
        '
        Me.欠款金额.HeaderText = "欠款金额"
        Me.欠款金额.Name = "欠款金额"
        Me.欠款金额.ReadOnly = True
        Me.欠款金额.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "优惠金额"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "实收现金金额"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 110
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "扣除卡内金额"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 110
        '
        '代金券消费
        '
        Me.代金券消费.HeaderText = "代金券消费"
        Me.代金券消费.Name = "代金券消费"
        Me.代金券消费.ReadOnly = True
        '
        '银行卡消费
        '
        Me.银行卡消费.HeaderText = "银行卡消费"
        Me.银行卡消费.Name = "银行卡消费"
        Me.银行卡消费.ReadOnly = True
        '
        '积分消费
        '
        Me.积分消费.HeaderText = "积分消费"
        Me.积分消费.Name = "积分消费"
        Me.积分消费.ReadOnly = True
        '
        '积分换现金
        '
        Me.积分换现金.HeaderText = "积分换现金"
        Me.积分换现金.Name = "积分换现金"
        Me.积分换现金.ReadOnly = True
        '
        '支票消费
        '
        Me.支票消费.HeaderText = "支票消费"
        Me.支票消费.Name = "支票消费"
        Me.支票消费.ReadOnly = True
        '
        '订金消费
        '
        Me.订金消费.HeaderText = "订金消费"
        Me.订金消费.Name = "订金消费"
        Me.订金消费.ReadOnly = True
        '
        '免单0
        '
        Me.免单0.HeaderText = "免单0"
        Me.免单0.Name = "免单0"
        Me.免单0.ReadOnly = True
        '
        '其它消费
        '
        Me.其它消费.HeaderText = "其它消费"
        Me.其它消费.Name = "其它消费"
        Me.其它消费.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "扣除消费次数"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 110
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "获得积分"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(608, 532)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 12)
        Me.Label49.TabIndex = 83
        Me.Label49.Text = "总消费免单："
        '
        'YOUHUI_MONEY1
        '
        Me.YOUHUI_MONEY1.Border.Class = "TextBoxBorder"
        Me.YOUHUI_MONEY1.Location = New System.Drawing.Point(289, 502)
        Me.YOUHUI_MONEY1.Name = "YOUHUI_MONEY1"
        Me.YOUHUI_MONEY1.ReadOnly = True
        Me.YOUHUI_MONEY1.Size = New System.Drawing.Size(94, 21)
        Me.YOUHUI_MONEY1.TabIndex = 49
        Me.YOUHUI_MONEY1.Text = "0"
        '
        'dingjing_2
        '
        Me.dingjing_2.Border.Class = "TextBoxBorder"
        Me.dingjing_2.Location = New System.Drawing.Point(878, 501)
        Me.dingjing_2.Name = "dingjing_2"
        Me.dingjing_2.ReadOnly = True
        Me.dingjing_2.Size = New System.Drawing.Size(102, 21)
        Me.dingjing_2.TabIndex = 82
        Me.dingjing_2.Text = "0"
        '
        'KOUCHU_DEALTIME1
        '
        Me.KOUCHU_DEALTIME1.Border.Class = "TextBoxBorder"
        Me.KOUCHU_DEALTIME1.Location = New System.Drawing.Point(494, 525)
        Me.KOUCHU_DEALTIME1.Name = "KOUCHU_DEALTIME1"
        Me.KOUCHU_DEALTIME1.ReadOnly = True
        Me.KOUCHU_DEALTIME1.Size = New System.Drawing.Size(96, 21)
        Me.KOUCHU_DEALTIME1.TabIndex = 47
        Me.KOUCHU_DEALTIME1.Text = "0"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(804, 506)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(77, 12)
        Me.Label50.TabIndex = 81
        Me.Label50.Text = "总订金消费："
        '
        'SHISHOU_CASH1
        '
        Me.SHISHOU_CASH1.Border.Class = "TextBoxBorder"
        Me.SHISHOU_CASH1.Location = New System.Drawing.Point(96, 502)
        Me.SHISHOU_CASH1.Name = "SHISHOU_CASH1"
        Me.SHISHOU_CASH1.ReadOnly = True
        Me.SHISHOU_CASH1.Size = New System.Drawing.Size(91, 21)
        Me.SHISHOU_CASH1.TabIndex = 48
        Me.SHISHOU_CASH1.Text = "0"
        '
        'zhipiao_2
        '
        Me.zhipiao_2.Border.Class = "TextBoxBorder"
        Me.zhipiao_2.Location = New System.Drawing.Point(682, 501)
        Me.zhipiao_2.Name = "zhipiao_2"
        Me.zhipiao_2.ReadOnly = True
        Me.zhipiao_2.Size = New System.Drawing.Size(102, 21)
        Me.zhipiao_2.TabIndex = 80
        Me.zhipiao_2.Text = "0"
        '
        'GET_BONUS1
        '
        Me.GET_BONUS1.Border.Class = "TextBoxBorder"
        Me.GET_BONUS1.Location = New System.Drawing.Point(288, 527)
        Me.GET_BONUS1.Name = "GET_BONUS1"
        Me.GET_BONUS1.ReadOnly = True
        Me.GET_BONUS1.Size = New System.Drawing.Size(96, 21)
        Me.GET_BONUS1.TabIndex = 53
        Me.GET_BONUS1.Text = "0"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(608, 507)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(77, 12)
        Me.Label51.TabIndex = 79
        Me.Label51.Text = "总支票消费："
        '
        'SHISHOU_MONEY1
        '
        Me.SHISHOU_MONEY1.Border.Class = "TextBoxBorder"
        Me.SHISHOU_MONEY1.Location = New System.Drawing.Point(289, 477)
        Me.SHISHOU_MONEY1.Name = "SHISHOU_MONEY1"
        Me.SHISHOU_MONEY1.ReadOnly = True
        Me.SHISHOU_MONEY1.Size = New System.Drawing.Size(94, 21)
        Me.SHISHOU_MONEY1.TabIndex = 52
        Me.SHISHOU_MONEY1.Text = "0"
        '
        'yinghangka_2
        '
        Me.yinghangka_2.Border.Class = "TextBoxBorder"
        Me.yinghangka_2.Location = New System.Drawing.Point(878, 477)
        Me.yinghangka_2.Name = "yinghangka_2"
        Me.yinghangka_2.ReadOnly = True
        Me.yinghangka_2.Size = New System.Drawing.Size(102, 21)
        Me.yinghangka_2.TabIndex = 78
        Me.yinghangka_2.Text = "0"
        '
        'KOUCHU_CARD_BALANCE1
        '
        Me.KOUCHU_CARD_BALANCE1.Border.Class = "TextBoxBorder"
        Me.KOUCHU_CARD_BALANCE1.Location = New System.Drawing.Point(494, 477)
        Me.KOUCHU_CARD_BALANCE1.Name = "KOUCHU_CARD_BALANCE1"
        Me.KOUCHU_CARD_BALANCE1.ReadOnly = True
        Me.KOUCHU_CARD_BALANCE1.Size = New System.Drawing.Size(96, 21)
        Me.KOUCHU_CARD_BALANCE1.TabIndex = 51
        Me.KOUCHU_CARD_BALANCE1.Text = "0"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(804, 482)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(77, 12)
        Me.Label52.TabIndex = 77
        Me.Label52.Text = "银行卡金额："
        '
        'YINGSHOU_MONEY1
        '
        Me.YINGSHOU_MONEY1.Border.Class = "TextBoxBorder"
        Me.YINGSHOU_MONEY1.Location = New System.Drawing.Point(96, 476)
        Me.YINGSHOU_MONEY1.Name = "YINGSHOU_MONEY1"
        Me.YINGSHOU_MONEY1.ReadOnly = True
        Me.YINGSHOU_MONEY1.Size = New System.Drawing.Size(91, 21)
        Me.YINGSHOU_MONEY1.TabIndex = 50
        Me.YINGSHOU_MONEY1.Text = "0"
        '
        'daijingjuan_2
        '
        Me.daijingjuan_2.Border.Class = "TextBoxBorder"
        Me.daijingjuan_2.Location = New System.Drawing.Point(682, 477)
        Me.daijingjuan_2.Name = "daijingjuan_2"
        Me.daijingjuan_2.ReadOnly = True
        Me.daijingjuan_2.Size = New System.Drawing.Size(102, 21)
        Me.daijingjuan_2.TabIndex = 76
        Me.daijingjuan_2.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(399, 530)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 12)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "扣除消费次数："
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(608, 482)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(77, 12)
        Me.Label53.TabIndex = 75
        Me.Label53.Text = "代金券金额："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(205, 504)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 12)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "总优惠金额："
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(205, 531)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 44
        Me.Label18.Text = "产生总积分："
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 504)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 12)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "总实收现金："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(399, 481)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 12)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "扣除卡内金额："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(205, 481)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 12)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "总应收金额："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(13, 481)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "总消费金额："
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.Controls.Add(Me.MEMBER_NO1)
        Me.PanelEx4.Controls.Add(Me.EndData1)
        Me.PanelEx4.Controls.Add(Me.StarData1)
        Me.PanelEx4.Controls.Add(Me.ButtonX3)
        Me.PanelEx4.Controls.Add(Me.ButtonX4)
        Me.PanelEx4.Controls.Add(Me.Label23)
        Me.PanelEx4.Controls.Add(Me.Label24)
        Me.PanelEx4.Controls.Add(Me.Label27)
        Me.PanelEx4.Controls.Add(Me.Label29)
        Me.PanelEx4.Location = New System.Drawing.Point(12, 14)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(991, 58)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 0
        '
        'MEMBER_NO1
        '
        Me.MEMBER_NO1.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MEMBER_NO1.Location = New System.Drawing.Point(460, 18)
        Me.MEMBER_NO1.Name = "MEMBER_NO1"
        Me.MEMBER_NO1.Size = New System.Drawing.Size(159, 21)
        Me.MEMBER_NO1.TabIndex = 3
        '
        'EndData1
        '
        '
        '
        '
        Me.EndData1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndData1.ButtonDropDown.Visible = True
        Me.EndData1.Location = New System.Drawing.Point(252, 18)
        '
        '
        '
        Me.EndData1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.EndData1.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.EndData1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.EndData1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndData1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndData1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndData1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndData1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndData1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndData1.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.EndData1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.EndData1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.EndData1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.EndData1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndData1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.EndData1.MonthCalendar.TodayButtonVisible = True
        Me.EndData1.Name = "EndData1"
        Me.EndData1.Size = New System.Drawing.Size(110, 21)
        Me.EndData1.TabIndex = 2
        Me.EndData1.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        '
        'StarData1
        '
        '
        '
        '
        Me.StarData1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.StarData1.ButtonDropDown.Visible = True
        Me.StarData1.Location = New System.Drawing.Point(123, 18)
        '
        '
        '
        Me.StarData1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.StarData1.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.StarData1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.StarData1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.StarData1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.StarData1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.StarData1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.StarData1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.StarData1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.StarData1.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.StarData1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.StarData1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.StarData1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.StarData1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.StarData1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.StarData1.MonthCalendar.TodayButtonVisible = True
        Me.StarData1.Name = "StarData1"
        Me.StarData1.Size = New System.Drawing.Size(105, 21)
        Me.StarData1.TabIndex = 1
        Me.StarData1.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(793, 17)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(152, 23)
        Me.ButtonX3.TabIndex = 5
        Me.ButtonX3.Text = "导出统计结果Excel"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(633, 17)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(152, 23)
        Me.ButtonX4.TabIndex = 4
        Me.ButtonX4.Text = "统计"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(100, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "从"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(232, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "到"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(368, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 12)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "会员卡号/姓名："
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(35, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 12)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "日期范围："
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "各个会员消费总计"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.PanelEx5)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1020, 584)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'PanelEx5
        '
        Me.PanelEx5.AutoScroll = True
        Me.PanelEx5.AutoSize = True
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.Controls.Add(Me.TextBoxX1)
        Me.PanelEx5.Controls.Add(Me.Label65)
        Me.PanelEx5.Controls.Add(Me.tiche_zong)
        Me.PanelEx5.Controls.Add(Me.shishou_1)
        Me.PanelEx5.Controls.Add(Me.Label28)
        Me.PanelEx5.Controls.Add(Me.Label30)
        Me.PanelEx5.Controls.Add(Me.suliang_1)
        Me.PanelEx5.Controls.Add(Me.Label31)
        Me.PanelEx5.Controls.Add(Me.xianshi)
        Me.PanelEx5.Controls.Add(Me.Label33)
        Me.PanelEx5.Controls.Add(Me.DataGridViewX3)
        Me.PanelEx5.Controls.Add(Me.PanelEx7)
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(1018, 582)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 2
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Location = New System.Drawing.Point(494, 497)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.Size = New System.Drawing.Size(101, 21)
        Me.TextBoxX1.TabIndex = 170
        Me.TextBoxX1.Text = "0"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(419, 502)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(77, 12)
        Me.Label65.TabIndex = 169
        Me.Label65.Text = "总单项价格："
        '
        'tiche_zong
        '
        Me.tiche_zong.Border.Class = "TextBoxBorder"
        Me.tiche_zong.Location = New System.Drawing.Point(899, 497)
        Me.tiche_zong.Name = "tiche_zong"
        Me.tiche_zong.ReadOnly = True
        Me.tiche_zong.Size = New System.Drawing.Size(104, 21)
        Me.tiche_zong.TabIndex = 164
        Me.tiche_zong.Text = "0"
        '
        'shishou_1
        '
        Me.shishou_1.Border.Class = "TextBoxBorder"
        Me.shishou_1.Location = New System.Drawing.Point(714, 498)
        Me.shishou_1.Name = "shishou_1"
        Me.shishou_1.ReadOnly = True
        Me.shishou_1.Size = New System.Drawing.Size(100, 21)
        Me.shishou_1.TabIndex = 163
        Me.shishou_1.Text = "0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(824, 502)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 12)
        Me.Label28.TabIndex = 160
        Me.Label28.Text = "提成总金额："
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(613, 503)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(101, 12)
        Me.Label30.TabIndex = 159
        Me.Label30.Text = "合计总实收金额："
        '
        'suliang_1
        '
        Me.suliang_1.Border.Class = "TextBoxBorder"
        Me.suliang_1.Location = New System.Drawing.Point(315, 496)
        Me.suliang_1.Name = "suliang_1"
        Me.suliang_1.ReadOnly = True
        Me.suliang_1.Size = New System.Drawing.Size(90, 21)
        Me.suliang_1.TabIndex = 168
        Me.suliang_1.Text = "0"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(214, 501)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(101, 12)
        Me.Label31.TabIndex = 158
        Me.Label31.Text = "商品总记录数量："
        '
        'xianshi
        '
        Me.xianshi.Border.Class = "TextBoxBorder"
        Me.xianshi.Location = New System.Drawing.Point(98, 495)
        Me.xianshi.Name = "xianshi"
        Me.xianshi.ReadOnly = True
        Me.xianshi.Size = New System.Drawing.Size(101, 21)
        Me.xianshi.TabIndex = 166
        Me.xianshi.Text = "0"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(11, 501)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(89, 12)
        Me.Label33.TabIndex = 162
        Me.Label33.Text = "查询记录条数："
        '
        'DataGridViewX3
        '
        Me.DataGridViewX3.AllowUserToAddRows = False
        Me.DataGridViewX3.AllowUserToDeleteRows = False
        Me.DataGridViewX3.AllowUserToOrderColumns = True
        Me.DataGridViewX3.AllowUserToResizeRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewX3.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.日期, Me.会员编号NO, Me.会员姓名, Me.商品编号, Me.商品类别, Me.商品名称, Me.数量, Me.单项价格, Me.DataGridViewTextBoxColumn11, Me.提成比例, Me.提成类型, Me.提成金额, Me.员工编号, Me.员工姓名, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX3.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX3.Location = New System.Drawing.Point(12, 83)
        Me.DataGridViewX3.MultiSelect = False
        Me.DataGridViewX3.Name = "DataGridViewX3"
        Me.DataGridViewX3.PaintEnhancedSelection = False
        Me.DataGridViewX3.ReadOnly = True
        Me.DataGridViewX3.RowHeadersVisible = False
        Me.DataGridViewX3.RowTemplate.Height = 23
        Me.DataGridViewX3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX3.Size = New System.Drawing.Size(991, 406)
        Me.DataGridViewX3.TabIndex = 156
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "流水号"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 110
        '
        '日期
        '
        Me.日期.HeaderText = "日期"
        Me.日期.Name = "日期"
        Me.日期.ReadOnly = True
        Me.日期.Width = 120
        '
        '会员编号NO
        '
        Me.会员编号NO.HeaderText = "会员编号NO"
        Me.会员编号NO.Name = "会员编号NO"
        Me.会员编号NO.ReadOnly = True
        Me.会员编号NO.Width = 90
        '
        '会员姓名
        '
        Me.会员姓名.HeaderText = "会员姓名"
        Me.会员姓名.Name = "会员姓名"
        Me.会员姓名.ReadOnly = True
        '
        '商品编号
        '
        Me.商品编号.HeaderText = "商品编号"
        Me.商品编号.Name = "商品编号"
        Me.商品编号.ReadOnly = True
        '
        '商品类别
        '
        Me.商品类别.HeaderText = "商品类别"
        Me.商品类别.Name = "商品类别"
        Me.商品类别.ReadOnly = True
        '
        '商品名称
        '
        Me.商品名称.HeaderText = "商品名称"
        Me.商品名称.Name = "商品名称"
        Me.商品名称.ReadOnly = True
        '
        '数量
        '
        Me.数量.HeaderText = "数量"
        Me.数量.Name = "数量"
        Me.数量.ReadOnly = True
        Me.数量.Width = 70
        '
        '单项价格
        '
        Me.单项价格.HeaderText = "单项价格"
        Me.单项价格.Name = "单项价格"
        Me.单项价格.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "实收金额"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 90
        '
        '提成比例
        '
        Me.提成比例.HeaderText = "提成比例"
        Me.提成比例.Name = "提成比例"
        Me.提成比例.ReadOnly = True
        Me.提成比例.Width = 80
        '
        '提成类型
        '
        Me.提成类型.HeaderText = "提成类型"
        Me.提成类型.Name = "提成类型"
        Me.提成类型.ReadOnly = True
        '
        '提成金额
        '
        Me.提成金额.HeaderText = "提成金额"
        Me.提成金额.Name = "提成金额"
        Me.提成金额.ReadOnly = True
        Me.提成金额.Width = 90
        '
        '员工编号
        '
        Me.员工编号.HeaderText = "员工编号"
        Me.员工编号.Name = "员工编号"
        Me.员工编号.ReadOnly = True
        Me.员工编号.Width = 80
        '
        '员工姓名
        '
        Me.员工姓名.HeaderText = "员工姓名"
        Me.员工姓名.Name = "员工姓名"
        Me.员工姓名.ReadOnly = True
        Me.员工姓名.Width = 90
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "支付方式"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 110
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "备注"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "操作员"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.Controls.Add(Me.SHOPPING_GUIDE_ID)
        Me.PanelEx7.Controls.Add(Me.Label34)
        Me.PanelEx7.Controls.Add(Me.huiyuan_1)
        Me.PanelEx7.Controls.Add(Me.Label32)
        Me.PanelEx7.Controls.Add(Me.PRODUCT_GROUP_ID)
        Me.PanelEx7.Controls.Add(Me.Label37)
        Me.PanelEx7.Controls.Add(Me.PRODUCT_GROUP_ID2)
        Me.PanelEx7.Controls.Add(Me.Label38)
        Me.PanelEx7.Controls.Add(Me.CheckBoxX2)
        Me.PanelEx7.Controls.Add(Me.CheckBoxX1)
        Me.PanelEx7.Controls.Add(Me.shangping_text1)
        Me.PanelEx7.Controls.Add(Me.DateTime_track1)
        Me.PanelEx7.Controls.Add(Me.DateTime_track)
        Me.PanelEx7.Controls.Add(Me.ButtonX5)
        Me.PanelEx7.Controls.Add(Me.ButtonX6)
        Me.PanelEx7.Controls.Add(Me.Label39)
        Me.PanelEx7.Controls.Add(Me.Label40)
        Me.PanelEx7.Controls.Add(Me.Label41)
        Me.PanelEx7.Controls.Add(Me.Label42)
        Me.PanelEx7.Location = New System.Drawing.Point(12, 8)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(991, 69)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 146
        '
        'SHOPPING_GUIDE_ID
        '
        Me.SHOPPING_GUIDE_ID.DisplayMember = "Text"
        Me.SHOPPING_GUIDE_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SHOPPING_GUIDE_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SHOPPING_GUIDE_ID.FormattingEnabled = True
        Me.SHOPPING_GUIDE_ID.ItemHeight = 15
        Me.SHOPPING_GUIDE_ID.Location = New System.Drawing.Point(733, 37)
        Me.SHOPPING_GUIDE_ID.Name = "SHOPPING_GUIDE_ID"
        Me.SHOPPING_GUIDE_ID.Size = New System.Drawing.Size(108, 21)
        Me.SHOPPING_GUIDE_ID.TabIndex = 9
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(693, 42)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 52
        Me.Label34.Text = "员工："
        '
        'huiyuan_1
        '
        Me.huiyuan_1.Border.Class = "TextBoxBorder"
        Me.huiyuan_1.Location = New System.Drawing.Point(712, 10)
        Me.huiyuan_1.Name = "huiyuan_1"
        Me.huiyuan_1.Size = New System.Drawing.Size(128, 21)
        Me.huiyuan_1.TabIndex = 4
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(616, 14)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(95, 12)
        Me.Label32.TabIndex = 49
        Me.Label32.Text = "会员编号/姓名："
        '
        'PRODUCT_GROUP_ID
        '
        Me.PRODUCT_GROUP_ID.DisplayMember = "Text"
        Me.PRODUCT_GROUP_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.PRODUCT_GROUP_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PRODUCT_GROUP_ID.FormattingEnabled = True
        Me.PRODUCT_GROUP_ID.ItemHeight = 15
        Me.PRODUCT_GROUP_ID.Location = New System.Drawing.Point(209, 38)
        Me.PRODUCT_GROUP_ID.Name = "PRODUCT_GROUP_ID"
        Me.PRODUCT_GROUP_ID.Size = New System.Drawing.Size(136, 21)
        Me.PRODUCT_GROUP_ID.TabIndex = 6
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(147, 42)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 12)
        Me.Label37.TabIndex = 43
        Me.Label37.Text = "商品类别："
        '
        'PRODUCT_GROUP_ID2
        '
        Me.PRODUCT_GROUP_ID2.DisplayMember = "Text"
        Me.PRODUCT_GROUP_ID2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.PRODUCT_GROUP_ID2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PRODUCT_GROUP_ID2.FormattingEnabled = True
        Me.PRODUCT_GROUP_ID2.ItemHeight = 15
        Me.PRODUCT_GROUP_ID2.Location = New System.Drawing.Point(549, 37)
        Me.PRODUCT_GROUP_ID2.Name = "PRODUCT_GROUP_ID2"
        Me.PRODUCT_GROUP_ID2.Size = New System.Drawing.Size(135, 21)
        Me.PRODUCT_GROUP_ID2.TabIndex = 8
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(485, 41)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 12)
        Me.Label38.TabIndex = 46
        Me.Label38.Text = "服务类别："
        '
        'CheckBoxX2
        '
        Me.CheckBoxX2.Location = New System.Drawing.Point(354, 38)
        Me.CheckBoxX2.Name = "CheckBoxX2"
        Me.CheckBoxX2.Size = New System.Drawing.Size(125, 23)
        Me.CheckBoxX2.TabIndex = 7
        Me.CheckBoxX2.Text = "开启服务类别查询"
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.Location = New System.Drawing.Point(15, 38)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(129, 23)
        Me.CheckBoxX1.TabIndex = 5
        Me.CheckBoxX1.Text = "开启商品类别查询"
        '
        'shangping_text1
        '
        Me.shangping_text1.Border.Class = "TextBoxBorder"
        Me.shangping_text1.Location = New System.Drawing.Point(478, 10)
        Me.shangping_text1.Name = "shangping_text1"
        Me.shangping_text1.Size = New System.Drawing.Size(124, 21)
        Me.shangping_text1.TabIndex = 3
        '
        'DateTime_track1
        '
        '
        '
        '
        Me.DateTime_track1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTime_track1.ButtonDropDown.Visible = True
        Me.DateTime_track1.Location = New System.Drawing.Point(242, 10)
        '
        '
        '
        Me.DateTime_track1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_track1.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTime_track1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTime_track1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTime_track1.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTime_track1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTime_track1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTime_track1.MonthCalendar.TodayButtonVisible = True
        Me.DateTime_track1.Name = "DateTime_track1"
        Me.DateTime_track1.Size = New System.Drawing.Size(128, 21)
        Me.DateTime_track1.TabIndex = 2
        Me.DateTime_track1.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        '
        'DateTime_track
        '
        '
        '
        '
        Me.DateTime_track.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTime_track.ButtonDropDown.Visible = True
        Me.DateTime_track.Location = New System.Drawing.Point(100, 10)
        '
        '
        '
        Me.DateTime_track.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_track.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTime_track.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTime_track.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTime_track.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTime_track.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTime_track.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTime_track.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTime_track.MonthCalendar.TodayButtonVisible = True
        Me.DateTime_track.Name = "DateTime_track"
        Me.DateTime_track.Size = New System.Drawing.Size(116, 21)
        Me.DateTime_track.TabIndex = 1
        Me.DateTime_track.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Location = New System.Drawing.Point(856, 39)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(121, 24)
        Me.ButtonX5.TabIndex = 11
        Me.ButtonX5.Text = "导出查询结果Excel"
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Location = New System.Drawing.Point(856, 8)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(120, 24)
        Me.ButtonX6.TabIndex = 10
        Me.ButtonX6.Text = "统计"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(77, 14)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(17, 12)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "从"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(222, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 12)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "到"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(386, 14)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(95, 12)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "商品编号/名称："
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(16, 14)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 12)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "日期范围："
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "会员消费明细查询"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(1010, 7)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 122
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources._42
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(1010, 7)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 121
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox3.Location = New System.Drawing.Point(0, 662)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1042, 10)
        Me.PictureBox3.TabIndex = 120
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1042, 633)
        Me.PictureBox2.TabIndex = 119
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.huiyuanxiaofeichaxun
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1042, 41)
        Me.PictureBox1.TabIndex = 118
        Me.PictureBox1.TabStop = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Excel文件|*.xls"
        Me.SaveFileDialog1.Title = "保存为"
        '
        'qiankuan
        '
        Me.qiankuan.Border.Class = "TextBoxBorder"
        Me.qiankuan.Location = New System.Drawing.Point(241, 293)
        Me.qiankuan.Name = "qiankuan"
        Me.qiankuan.ReadOnly = True
        Me.qiankuan.Size = New System.Drawing.Size(80, 21)
        Me.qiankuan.TabIndex = 123
        Me.qiankuan.Text = "0"
        '
        'jifen_1
        '
        Me.jifen_1.Border.Class = "TextBoxBorder"
        Me.jifen_1.Location = New System.Drawing.Point(413, 271)
        Me.jifen_1.Name = "jifen_1"
        Me.jifen_1.ReadOnly = True
        Me.jifen_1.Size = New System.Drawing.Size(80, 21)
        Me.jifen_1.TabIndex = 129
        Me.jifen_1.Text = "0"
        '
        'YOUHUI_MONEY
        '
        Me.YOUHUI_MONEY.Border.Class = "TextBoxBorder"
        Me.YOUHUI_MONEY.Location = New System.Drawing.Point(241, 271)
        Me.YOUHUI_MONEY.Name = "YOUHUI_MONEY"
        Me.YOUHUI_MONEY.ReadOnly = True
        Me.YOUHUI_MONEY.Size = New System.Drawing.Size(80, 21)
        Me.YOUHUI_MONEY.TabIndex = 120
        Me.YOUHUI_MONEY.Text = "0"
        '
        'SHISHOU_CASH
        '
        Me.SHISHOU_CASH.Border.Class = "TextBoxBorder"
        Me.SHISHOU_CASH.Location = New System.Drawing.Point(79, 271)
        Me.SHISHOU_CASH.Name = "SHISHOU_CASH"
        Me.SHISHOU_CASH.ReadOnly = True
        Me.SHISHOU_CASH.Size = New System.Drawing.Size(80, 21)
        Me.SHISHOU_CASH.TabIndex = 118
        Me.SHISHOU_CASH.Text = "0"
        '
        'KOUCHU_CARD_BALANCE
        '
        Me.KOUCHU_CARD_BALANCE.Border.Class = "TextBoxBorder"
        Me.KOUCHU_CARD_BALANCE.Location = New System.Drawing.Point(413, 248)
        Me.KOUCHU_CARD_BALANCE.Name = "KOUCHU_CARD_BALANCE"
        Me.KOUCHU_CARD_BALANCE.ReadOnly = True
        Me.KOUCHU_CARD_BALANCE.Size = New System.Drawing.Size(80, 21)
        Me.KOUCHU_CARD_BALANCE.TabIndex = 116
        Me.KOUCHU_CARD_BALANCE.Text = "0"
        '
        'SHISHOU_MONEY
        '
        Me.SHISHOU_MONEY.Border.Class = "TextBoxBorder"
        Me.SHISHOU_MONEY.Location = New System.Drawing.Point(241, 248)
        Me.SHISHOU_MONEY.Name = "SHISHOU_MONEY"
        Me.SHISHOU_MONEY.ReadOnly = True
        Me.SHISHOU_MONEY.Size = New System.Drawing.Size(80, 21)
        Me.SHISHOU_MONEY.TabIndex = 117
        Me.SHISHOU_MONEY.Text = "0"
        '
        'KOUCHU_DEALTIME
        '
        Me.KOUCHU_DEALTIME.Border.Class = "TextBoxBorder"
        Me.KOUCHU_DEALTIME.Location = New System.Drawing.Point(413, 293)
        Me.KOUCHU_DEALTIME.Name = "KOUCHU_DEALTIME"
        Me.KOUCHU_DEALTIME.ReadOnly = True
        Me.KOUCHU_DEALTIME.Size = New System.Drawing.Size(80, 21)
        Me.KOUCHU_DEALTIME.TabIndex = 119
        Me.KOUCHU_DEALTIME.Text = "0"
        '
        'GET_BONUS
        '
        Me.GET_BONUS.Border.Class = "TextBoxBorder"
        Me.GET_BONUS.Location = New System.Drawing.Point(573, 293)
        Me.GET_BONUS.Name = "GET_BONUS"
        Me.GET_BONUS.ReadOnly = True
        Me.GET_BONUS.Size = New System.Drawing.Size(80, 21)
        Me.GET_BONUS.TabIndex = 121
        Me.GET_BONUS.Text = "0"
        '
        'shijishoujinge
        '
        Me.shijishoujinge.Border.Class = "TextBoxBorder"
        Me.shijishoujinge.Location = New System.Drawing.Point(79, 293)
        Me.shijishoujinge.Name = "shijishoujinge"
        Me.shijishoujinge.ReadOnly = True
        Me.shijishoujinge.Size = New System.Drawing.Size(80, 21)
        Me.shijishoujinge.TabIndex = 138
        Me.shijishoujinge.Text = "0"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(4, 297)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(77, 12)
        Me.Label68.TabIndex = 139
        Me.Label68.Text = "实际收现金："
        '
        'qita_1
        '
        Me.qita_1.Border.Class = "TextBoxBorder"
        Me.qita_1.Location = New System.Drawing.Point(898, 271)
        Me.qita_1.Name = "qita_1"
        Me.qita_1.ReadOnly = True
        Me.qita_1.Size = New System.Drawing.Size(80, 21)
        Me.qita_1.TabIndex = 137
        Me.qita_1.Text = "0"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(822, 275)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(77, 12)
        Me.Label47.TabIndex = 136
        Me.Label47.Text = "总其它消费："
        '
        'YINGSHOU_MONEY
        '
        Me.YINGSHOU_MONEY.Border.Class = "TextBoxBorder"
        Me.YINGSHOU_MONEY.Location = New System.Drawing.Point(79, 248)
        Me.YINGSHOU_MONEY.Name = "YINGSHOU_MONEY"
        Me.YINGSHOU_MONEY.ReadOnly = True
        Me.YINGSHOU_MONEY.Size = New System.Drawing.Size(80, 21)
        Me.YINGSHOU_MONEY.TabIndex = 115
        Me.YINGSHOU_MONEY.Text = "0"
        '
        'miandan_1
        '
        Me.miandan_1.Border.Class = "TextBoxBorder"
        Me.miandan_1.Location = New System.Drawing.Point(736, 271)
        Me.miandan_1.Name = "miandan_1"
        Me.miandan_1.ReadOnly = True
        Me.miandan_1.Size = New System.Drawing.Size(79, 21)
        Me.miandan_1.TabIndex = 135
        Me.miandan_1.Text = "0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 252)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 12)
        Me.Label15.TabIndex = 111
        Me.Label15.Text = "总应收金额："
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(660, 275)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(77, 12)
        Me.Label46.TabIndex = 134
        Me.Label46.Text = "总消费免单："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(166, 252)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 12)
        Me.Label14.TabIndex = 114
        Me.Label14.Text = "总实收金额："
        '
        'dingjing_1
        '
        Me.dingjing_1.Border.Class = "TextBoxBorder"
        Me.dingjing_1.Location = New System.Drawing.Point(573, 271)
        Me.dingjing_1.Name = "dingjing_1"
        Me.dingjing_1.ReadOnly = True
        Me.dingjing_1.Size = New System.Drawing.Size(80, 21)
        Me.dingjing_1.TabIndex = 133
        Me.dingjing_1.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(326, 252)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 12)
        Me.Label13.TabIndex = 113
        Me.Label13.Text = "扣除卡内金额："
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(497, 275)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 12)
        Me.Label45.TabIndex = 132
        Me.Label45.Text = "总订金消费："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 275)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "总收款现金："
        '
        'zhipiao_1
        '
        Me.zhipiao_1.Border.Class = "TextBoxBorder"
        Me.zhipiao_1.Location = New System.Drawing.Point(898, 248)
        Me.zhipiao_1.Name = "zhipiao_1"
        Me.zhipiao_1.ReadOnly = True
        Me.zhipiao_1.Size = New System.Drawing.Size(80, 21)
        Me.zhipiao_1.TabIndex = 131
        Me.zhipiao_1.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(497, 297)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 12)
        Me.Label11.TabIndex = 112
        Me.Label11.Text = "产生总积分："
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(822, 252)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(77, 12)
        Me.Label44.TabIndex = 130
        Me.Label44.Text = "总支票消费："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(166, 275)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 12)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "总优惠金额："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(326, 297)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 108
        Me.Label9.Text = "扣除消费次数："
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(338, 275)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(77, 12)
        Me.Label43.TabIndex = 128
        Me.Label43.Text = "总积分消费："
        '
        'yinghuangka_1
        '
        Me.yinghuangka_1.Border.Class = "TextBoxBorder"
        Me.yinghuangka_1.Location = New System.Drawing.Point(736, 248)
        Me.yinghuangka_1.Name = "yinghuangka_1"
        Me.yinghuangka_1.ReadOnly = True
        Me.yinghuangka_1.Size = New System.Drawing.Size(80, 21)
        Me.yinghuangka_1.TabIndex = 127
        Me.yinghuangka_1.Text = "0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(660, 252)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 12)
        Me.Label36.TabIndex = 126
        Me.Label36.Text = "银行卡金额："
        '
        'daijingjuan_1
        '
        Me.daijingjuan_1.Border.Class = "TextBoxBorder"
        Me.daijingjuan_1.Location = New System.Drawing.Point(573, 248)
        Me.daijingjuan_1.Name = "daijingjuan_1"
        Me.daijingjuan_1.ReadOnly = True
        Me.daijingjuan_1.Size = New System.Drawing.Size(80, 21)
        Me.daijingjuan_1.TabIndex = 125
        Me.daijingjuan_1.Text = "0"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(497, 252)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 12)
        Me.Label35.TabIndex = 124
        Me.Label35.Text = "代金券金额："
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(166, 297)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 12)
        Me.Label25.TabIndex = 122
        Me.Label25.Text = "总欠款金额："
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.AllowUserToOrderColumns = True
        Me.DataGridViewX1.AllowUserToResizeRows = False
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewX1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.会员编号, Me.消费时间, Me.应收金额, Me.实收金额, Me.欠款, Me.优惠金额, Me.收款现金金额, Me.扣除卡内金额, Me.扣除消费次数, Me.服务总金额, Me.代金券, Me.银行卡, Me.积分支付, Me.积分兑换现金, Me.支票, Me.订金, Me.免单, Me.其它, Me.获得积分, Me.支付类别, Me.支付方式, Me.服务单号, Me.备注, Me.操作员})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(3, 2)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(979, 243)
        Me.DataGridViewX1.TabIndex = 107
        '
        'Column1
        '
        Me.Column1.HeaderText = "流水号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 110
        '
        'Column2
        '
        Me.Column2.HeaderText = "会员姓名"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 80
        '
        '会员编号
        '
        Me.会员编号.HeaderText = "会员编号"
        Me.会员编号.Name = "会员编号"
        Me.会员编号.ReadOnly = True
        Me.会员编号.Width = 90
        '
        '消费时间
        '
        Me.消费时间.HeaderText = "消费时间"
        Me.消费时间.Name = "消费时间"
        Me.消费时间.ReadOnly = True
        Me.消费时间.Width = 120
        '
        '应收金额
        '
        Me.应收金额.HeaderText = "应收金额"
        Me.应收金额.Name = "应收金额"
        Me.应收金额.ReadOnly = True
        Me.应收金额.Width = 80
        '
        '实收金额
        '
        Me.实收金额.HeaderText = "实收金额"
        Me.实收金额.Name = "实收金额"
        Me.实收金额.ReadOnly = True
        Me.实收金额.Width = 80
        '
        '欠款
        '
        Me.欠款.HeaderText = "欠款"
        Me.欠款.Name = "欠款"
        Me.欠款.ReadOnly = True
        Me.欠款.Width = 80
        '
        '优惠金额
        '
        Me.优惠金额.HeaderText = "优惠金额"
        Me.优惠金额.Name = "优惠金额"
        Me.优惠金额.ReadOnly = True
        Me.优惠金额.Width = 80
        '
        '收款现金金额
        '
        Me.收款现金金额.HeaderText = "收款现金金额"
        Me.收款现金金额.Name = "收款现金金额"
        Me.收款现金金额.ReadOnly = True
        '
        '扣除卡内金额
        '
        Me.扣除卡内金额.HeaderText = "扣除卡内金额"
        Me.扣除卡内金额.Name = "扣除卡内金额"
        Me.扣除卡内金额.ReadOnly = True
        Me.扣除卡内金额.Width = 110
        '
        '扣除消费次数
        '
        Me.扣除消费次数.HeaderText = "扣除消费次数"
        Me.扣除消费次数.Name = "扣除消费次数"
        Me.扣除消费次数.ReadOnly = True
        '
        '服务总金额
        '
        Me.服务总金额.HeaderText = "服务总金额"
        Me.服务总金额.Name = "服务总金额"
        Me.服务总金额.ReadOnly = True
        Me.服务总金额.Width = 90
        '
        '代金券
        '
        Me.代金券.HeaderText = "代金券"
        Me.代金券.Name = "代金券"
        Me.代金券.ReadOnly = True
        Me.代金券.Width = 80
        '
        '银行卡
        '
        Me.银行卡.HeaderText = "银行卡"
        Me.银行卡.Name = "银行卡"
        Me.银行卡.ReadOnly = True
        Me.银行卡.Width = 80
        '
        '积分支付
        '
        Me.积分支付.HeaderText = "积分支付"
        Me.积分支付.Name = "积分支付"
        Me.积分支付.ReadOnly = True
        Me.积分支付.Width = 80
        '
        '积分兑换现金
        '
        Me.积分兑换现金.HeaderText = "积分兑换现金"
        Me.积分兑换现金.Name = "积分兑换现金"
        Me.积分兑换现金.ReadOnly = True
        '
        '支票
        '
        Me.支票.HeaderText = "支票"
        Me.支票.Name = "支票"
        Me.支票.ReadOnly = True
        Me.支票.Width = 80
        '
        '订金
        '
        Me.订金.HeaderText = "订金"
        Me.订金.Name = "订金"
        Me.订金.ReadOnly = True
        Me.订金.Width = 80
        '
        '免单
        '
        Me.免单.HeaderText = "免单"
        Me.免单.Name = "免单"
        Me.免单.ReadOnly = True
        Me.免单.Width = 80
        '
        '其它
        '
        Me.其它.HeaderText = "其它"
        Me.其它.Name = "其它"
        Me.其它.ReadOnly = True
        Me.其它.Width = 80
        '
        '获得积分
        '
        Me.获得积分.HeaderText = "获得积分"
        Me.获得积分.Name = "获得积分"
        Me.获得积分.ReadOnly = True
        Me.获得积分.Width = 80
        '
        '支付类别
        '
        Me.支付类别.HeaderText = "支付类别"
        Me.支付类别.Name = "支付类别"
        Me.支付类别.ReadOnly = True
        '
        '支付方式
        '
        Me.支付方式.HeaderText = "支付方式"
        Me.支付方式.Name = "支付方式"
        Me.支付方式.ReadOnly = True
        '
        '服务单号
        '
        Me.服务单号.HeaderText = "服务单号"
        Me.服务单号.Name = "服务单号"
        Me.服务单号.ReadOnly = True
        Me.服务单号.Width = 90
        '
        '备注
        '
        Me.备注.HeaderText = "备注"
        Me.备注.Name = "备注"
        Me.备注.ReadOnly = True
        Me.备注.Width = 150
        '
        '操作员
        '
        Me.操作员.HeaderText = "操作员"
        Me.操作员.Name = "操作员"
        Me.操作员.ReadOnly = True
        Me.操作员.Width = 80
        '
        'ConsumeStat1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1042, 672)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ConsumeStat1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "会员消费查询"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.EndData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StarData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx8.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.DataGridViewX4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel5.ResumeLayout(False)
        Me.GroupPanel5.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel2.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        CType(Me.EndData1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StarData1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel3.PerformLayout()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        CType(Me.DataGridViewX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        CType(Me.DateTime_track1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTime_track, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
