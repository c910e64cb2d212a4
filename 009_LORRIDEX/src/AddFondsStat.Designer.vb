Partial Class AddFondsStat
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.YOUHUI_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.KOUCHU_DEALTIME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SHISHOU_CASH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GET_BONUS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.DataGridViewX2 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.会员编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.消费时间 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.应收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.实收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.欠款 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.优惠金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.实收现金金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.扣除卡内金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.扣除消费次数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.获得积分 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支付方式 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.服务单号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.KOUCHU_CARD_BALANCE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.YINGSHOU_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.DateTimeInput1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.DateTimeInput2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.TextBoxX13 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxX14 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBoxX15 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.DataGridViewX4 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.ComboBoxEx6 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBoxX16 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.ComboBoxEx7 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DateTimeInput11 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.DateTimeInput12 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX14 = New DevComponents.DotNetBar.ButtonX()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBoxX17 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX18 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX19 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.zhuanfuwu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.taocan = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.DataGridViewX3 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.流水号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.商品编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.商品类别 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.员工 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.PRODUCT_GROUP_ID2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboBoxEx5 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DateTimeInput9 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.DateTimeInput10 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBoxX10 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX11 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX12 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.会员姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.充服务欠款 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支付欠款 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.操作员 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.huiyuan_xuanze = New DevComponents.DotNetBar.ButtonX()
        Me.shangping_text1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.OPERATOR_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.EndData = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.StarData = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.SHISHOU_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BONUS1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LEAVING_DEAL_TIMES = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CHARGE_NUM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.qiankuan = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.zongtaocan = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBoxEx2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DateTimeInput3 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.DateTimeInput4 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBoxEx3 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DateTimeInput5 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.DateTimeInput6 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBoxX6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBoxEx4 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DateTimeInput7 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.DateTimeInput8 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PanelEx6.SuspendLayout()
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.DateTimeInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeInput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        CType(Me.DataGridViewX4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx8.SuspendLayout()
        CType(Me.DateTimeInput11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeInput12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.DataGridViewX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx5.SuspendLayout()
        CType(Me.DateTimeInput9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeInput10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.EndData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StarData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.DateTimeInput3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeInput4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeInput5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeInput6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeInput7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeInput8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'PanelEx6
        Me.PanelEx6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.Controls.Add(Me.Label3)
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1027, 30)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 17
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(28, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(240, 14)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "当前操作：会员统计>会员充值统计"
        'SaveFileDialog1
        Me.SaveFileDialog1.Filter = "Excel文件|*.xls"
        Me.SaveFileDialog1.Title = "保存为"
        'TextBoxX1
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Location = New System.Drawing.Point(657, 468)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.Size = New System.Drawing.Size(102, 21)
        Me.TextBoxX1.TabIndex = 60
        Me.TextBoxX1.Text = "0"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(583, 472)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 12)
        Me.Label25.TabIndex = 59
        Me.Label25.Text = "总欠款金额："
        'YOUHUI_MONEY
        Me.YOUHUI_MONEY.Border.Class = "TextBoxBorder"
        Me.YOUHUI_MONEY.Location = New System.Drawing.Point(285, 465)
        Me.YOUHUI_MONEY.Name = "YOUHUI_MONEY"
        Me.YOUHUI_MONEY.ReadOnly = True
        Me.YOUHUI_MONEY.Size = New System.Drawing.Size(95, 21)
        Me.YOUHUI_MONEY.TabIndex = 57
        Me.YOUHUI_MONEY.Text = "0"
        'KOUCHU_DEALTIME
        Me.KOUCHU_DEALTIME.Border.Class = "TextBoxBorder"
        Me.KOUCHU_DEALTIME.Location = New System.Drawing.Point(481, 468)
        Me.KOUCHU_DEALTIME.Name = "KOUCHU_DEALTIME"
        Me.KOUCHU_DEALTIME.ReadOnly = True
        Me.KOUCHU_DEALTIME.Size = New System.Drawing.Size(96, 21)
        Me.KOUCHU_DEALTIME.TabIndex = 56
        Me.KOUCHU_DEALTIME.Text = "0"
        'SHISHOU_CASH
        Me.SHISHOU_CASH.Border.Class = "TextBoxBorder"
        Me.SHISHOU_CASH.Location = New System.Drawing.Point(93, 464)
        Me.SHISHOU_CASH.Name = "SHISHOU_CASH"
        Me.SHISHOU_CASH.ReadOnly = True
        Me.SHISHOU_CASH.Size = New System.Drawing.Size(91, 21)
        Me.SHISHOU_CASH.TabIndex = 55
        Me.SHISHOU_CASH.Text = "0"
        'GET_BONUS
        Me.GET_BONUS.Border.Class = "TextBoxBorder"
        Me.GET_BONUS.Location = New System.Drawing.Point(657, 438)
        Me.GET_BONUS.Name = "GET_BONUS"
        Me.GET_BONUS.ReadOnly = True
        Me.GET_BONUS.Size = New System.Drawing.Size(102, 21)
        Me.GET_BONUS.TabIndex = 58
        Me.GET_BONUS.Text = "0"
        'DataGridViewX2
        Me.DataGridViewX2.AllowUserToAddRows = False
        Me.DataGridViewX2.AllowUserToDeleteRows = False
        Me.DataGridViewX2.AllowUserToOrderColumns = True
        Me.DataGridViewX2.AllowUserToResizeRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewX2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column2, Me.会员编号, Me.消费时间, Me.应收金额, Me.实收金额, Me.欠款, Me.优惠金额, Me.实收现金金额, Me.扣除卡内金额, Me.扣除消费次数, Me.获得积分, Me.支付方式, Me.服务单号, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn6})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX2.Location = New System.Drawing.Point(12, 133)
        Me.DataGridViewX2.MultiSelect = False
        Me.DataGridViewX2.Name = "DataGridViewX2"
        Me.DataGridViewX2.PaintEnhancedSelection = False
        Me.DataGridViewX2.ReadOnly = True
        Me.DataGridViewX2.RowHeadersVisible = False
        Me.DataGridViewX2.RowTemplate.Height = 23
        Me.DataGridViewX2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX2.Size = New System.Drawing.Size(991, 289)
        Me.DataGridViewX2.TabIndex = 54
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.HeaderText = "流水号"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        'Column2
        Me.Column2.HeaderText = "会员姓名"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 80
        '会员编号
        Me.会员编号.HeaderText = "会员编号"
        Me.会员编号.Name = "会员编号"
        Me.会员编号.ReadOnly = True
        '消费时间
        Me.消费时间.HeaderText = "消费时间"
        Me.消费时间.Name = "消费时间"
        Me.消费时间.ReadOnly = True
        Me.消费时间.Width = 120
        '应收金额
        Me.应收金额.HeaderText = "应收金额"
        Me.应收金额.Name = "应收金额"
        Me.应收金额.ReadOnly = True
        Me.应收金额.Width = 80
        '实收金额
        Me.实收金额.HeaderText = "实收金额"
        Me.实收金额.Name = "实收金额"
        Me.实收金额.ReadOnly = True
        Me.实收金额.Width = 80
        '欠款
        Me.欠款.HeaderText = "欠款"
        Me.欠款.Name = "欠款"
        Me.欠款.ReadOnly = True
        Me.欠款.Width = 80
        '优惠金额
        Me.优惠金额.HeaderText = "优惠金额"
        Me.优惠金额.Name = "优惠金额"
        Me.优惠金额.ReadOnly = True
        Me.优惠金额.Width = 80
        '实收现金金额
        Me.实收现金金额.HeaderText = "实收现金金额"
        Me.实收现金金额.Name = "实收现金金额"
        Me.实收现金金额.ReadOnly = True
        Me.实收现金金额.Width = 110
        '扣除卡内金额
        Me.扣除卡内金额.HeaderText = "扣除卡内金额"
        Me.扣除卡内金额.Name = "扣除卡内金额"
        Me.扣除卡内金额.ReadOnly = True
        Me.扣除卡内金额.Width = 110
        '扣除消费次数
        Me.扣除消费次数.HeaderText = "扣除消费次数"
        Me.扣除消费次数.Name = "扣除消费次数"
        Me.扣除消费次数.ReadOnly = True
        Me.扣除消费次数.Width = 110
        '获得积分
        Me.获得积分.HeaderText = "获得积分"
        Me.获得积分.Name = "获得积分"
        Me.获得积分.ReadOnly = True
        Me.获得积分.Width = 80
        '支付方式
        Me.支付方式.HeaderText = "支付方式"
        Me.支付方式.Name = "支付方式"
        Me.支付方式.ReadOnly = True
        '服务单号
        Me.服务单号.HeaderText = "服务单号"
        Me.服务单号.Name = "服务单号"
        Me.服务单号.ReadOnly = True
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.HeaderText = "备注"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        'DataGridViewTextBoxColumn6
        Me.DataGridViewTextBoxColumn6.HeaderText = "操作员"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        'TextBoxX2
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.Location = New System.Drawing.Point(286, 438)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.ReadOnly = True
        Me.TextBoxX2.Size = New System.Drawing.Size(94, 21)
        Me.TextBoxX2.TabIndex = 52
        'KOUCHU_CARD_BALANCE
        Me.KOUCHU_CARD_BALANCE.Border.Class = "TextBoxBorder"
        Me.KOUCHU_CARD_BALANCE.Location = New System.Drawing.Point(481, 439)
        Me.KOUCHU_CARD_BALANCE.Name = "KOUCHU_CARD_BALANCE"
        Me.KOUCHU_CARD_BALANCE.ReadOnly = True
        Me.KOUCHU_CARD_BALANCE.Size = New System.Drawing.Size(96, 21)
        Me.KOUCHU_CARD_BALANCE.TabIndex = 51
        'YINGSHOU_MONEY
        Me.YINGSHOU_MONEY.Border.Class = "TextBoxBorder"
        Me.YINGSHOU_MONEY.Location = New System.Drawing.Point(95, 438)
        Me.YINGSHOU_MONEY.Name = "YINGSHOU_MONEY"
        Me.YINGSHOU_MONEY.ReadOnly = True
        Me.YINGSHOU_MONEY.Size = New System.Drawing.Size(89, 21)
        Me.YINGSHOU_MONEY.TabIndex = 50
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(386, 472)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "扣除消费次数："
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(202, 467)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 12)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "总优惠金额："
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(583, 442)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 12)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "产生总积分："
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 467)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "总实收现金："
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(386, 447)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 12)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "扣除卡内金额："
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(202, 442)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 12)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "总应收金额："
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 442)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 12)
        Me.Label15.TabIndex = 43
        Me.Label15.Text = "总消费金额："
        'PanelEx3
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.Controls.Add(Me.ComboBoxEx1)
        Me.PanelEx3.Controls.Add(Me.TextBoxX3)
        Me.PanelEx3.Controls.Add(Me.MEMBER_NO)
        Me.PanelEx3.Controls.Add(Me.DateTimeInput1)
        Me.PanelEx3.Controls.Add(Me.DateTimeInput2)
        Me.PanelEx3.Controls.Add(Me.ButtonX2)
        Me.PanelEx3.Controls.Add(Me.ButtonX1)
        Me.PanelEx3.Controls.Add(Me.Label7)
        Me.PanelEx3.Controls.Add(Me.Label8)
        Me.PanelEx3.Controls.Add(Me.Label16)
        Me.PanelEx3.Controls.Add(Me.Label17)
        Me.PanelEx3.Controls.Add(Me.Label19)
        Me.PanelEx3.Controls.Add(Me.Label23)
        Me.PanelEx3.Controls.Add(Me.Label24)
        Me.PanelEx3.Location = New System.Drawing.Point(12, 14)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(991, 113)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 0
        'ComboBoxEx1
        Me.ComboBoxEx1.DisplayMember = "Text"
        Me.ComboBoxEx1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.ItemHeight = 15
        Me.ComboBoxEx1.Location = New System.Drawing.Point(471, 19)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(158, 21)
        Me.ComboBoxEx1.TabIndex = 3
        'TextBoxX3
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Location = New System.Drawing.Point(471, 48)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.ReadOnly = True
        Me.TextBoxX3.Size = New System.Drawing.Size(159, 21)
        Me.TextBoxX3.TabIndex = 5
        Me.TextBoxX3.Text = "001"
        'MEMBER_NO
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MEMBER_NO.Location = New System.Drawing.Point(129, 48)
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.Size = New System.Drawing.Size(247, 21)
        Me.MEMBER_NO.TabIndex = 4
        'DateTimeInput1
        Me.DateTimeInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput1.ButtonDropDown.Visible = True
        Me.DateTimeInput1.Location = New System.Drawing.Point(263, 16)
        Me.DateTimeInput1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput1.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput1.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput1.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput1.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput1.Name = "DateTimeInput1"
        Me.DateTimeInput1.Size = New System.Drawing.Size(113, 21)
        Me.DateTimeInput1.TabIndex = 2
        Me.DateTimeInput1.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'DateTimeInput2
        Me.DateTimeInput2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput2.ButtonDropDown.Visible = True
        Me.DateTimeInput2.Location = New System.Drawing.Point(129, 16)
        Me.DateTimeInput2.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput2.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput2.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput2.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput2.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput2.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput2.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput2.Name = "DateTimeInput2"
        Me.DateTimeInput2.Size = New System.Drawing.Size(108, 21)
        Me.DateTimeInput2.TabIndex = 1
        Me.DateTimeInput2.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'ButtonX2
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(636, 48)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(152, 23)
        Me.ButtonX2.TabIndex = 7
        Me.ButtonX2.Text = "导出统计结果Excel"
        'ButtonX1
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(636, 16)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(152, 23)
        Me.ButtonX1.TabIndex = 6
        Me.ButtonX1.Text = "统计"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(106, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "从"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(240, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "到"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(58, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(455, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "提示：操作员、会员卡、收款机编号可以不填写。[单机版系统]收款机编号只有：001"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(388, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "收款机编号："
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(35, 51)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "会员卡号/姓名："
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(412, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "操作员："
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(35, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 12)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "日期范围："
        'TabControl1
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 1
        Me.TabControl1.Size = New System.Drawing.Size(1027, 621)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Document
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        'TabControlPanel3
        Me.TabControlPanel3.Controls.Add(Me.PanelEx7)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1027, 596)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        'PanelEx7
        Me.PanelEx7.AutoScroll = True
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.Controls.Add(Me.TextBoxX13)
        Me.PanelEx7.Controls.Add(Me.Label22)
        Me.PanelEx7.Controls.Add(Me.TextBoxX14)
        Me.PanelEx7.Controls.Add(Me.Label48)
        Me.PanelEx7.Controls.Add(Me.TextBoxX15)
        Me.PanelEx7.Controls.Add(Me.Label52)
        Me.PanelEx7.Controls.Add(Me.DataGridViewX4)
        Me.PanelEx7.Controls.Add(Me.PanelEx8)
        Me.PanelEx7.Controls.Add(Me.TextBoxX17)
        Me.PanelEx7.Controls.Add(Me.TextBoxX18)
        Me.PanelEx7.Controls.Add(Me.TextBoxX19)
        Me.PanelEx7.Controls.Add(Me.Label59)
        Me.PanelEx7.Controls.Add(Me.Label60)
        Me.PanelEx7.Controls.Add(Me.Label61)
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx7.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(1025, 594)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 93
        'TextBoxX13
        Me.TextBoxX13.Border.Class = "TextBoxBorder"
        Me.TextBoxX13.Location = New System.Drawing.Point(930, 493)
        Me.TextBoxX13.Name = "TextBoxX13"
        Me.TextBoxX13.ReadOnly = True
        Me.TextBoxX13.Size = New System.Drawing.Size(85, 21)
        Me.TextBoxX13.TabIndex = 106
        Me.TextBoxX13.Visible = False
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label22.Location = New System.Drawing.Point(831, 498)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(101, 12)
        Me.Label22.TabIndex = 105
        Me.Label22.Text = "卡内金额转服务："
        Me.Label22.Visible = False
        'TextBoxX14
        Me.TextBoxX14.Border.Class = "TextBoxBorder"
        Me.TextBoxX14.Location = New System.Drawing.Point(400, 492)
        Me.TextBoxX14.Name = "TextBoxX14"
        Me.TextBoxX14.ReadOnly = True
        Me.TextBoxX14.Size = New System.Drawing.Size(76, 21)
        Me.TextBoxX14.TabIndex = 104
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label48.Location = New System.Drawing.Point(328, 497)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 12)
        Me.Label48.TabIndex = 103
        Me.Label48.Text = "充套餐金额："
        'TextBoxX15
        Me.TextBoxX15.Border.Class = "TextBoxBorder"
        Me.TextBoxX15.Location = New System.Drawing.Point(73, 493)
        Me.TextBoxX15.Name = "TextBoxX15"
        Me.TextBoxX15.ReadOnly = True
        Me.TextBoxX15.Size = New System.Drawing.Size(72, 21)
        Me.TextBoxX15.TabIndex = 102
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label52.Location = New System.Drawing.Point(10, 497)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(65, 12)
        Me.Label52.TabIndex = 101
        Me.Label52.Text = "显示条数："
        'DataGridViewX4
        Me.DataGridViewX4.AllowUserToAddRows = False
        Me.DataGridViewX4.AllowUserToDeleteRows = False
        Me.DataGridViewX4.AllowUserToOrderColumns = True
        Me.DataGridViewX4.AllowUserToResizeRows = False
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewX4.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.Column8, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn31})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX4.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewX4.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX4.Location = New System.Drawing.Point(9, 76)
        Me.DataGridViewX4.MultiSelect = False
        Me.DataGridViewX4.Name = "DataGridViewX4"
        Me.DataGridViewX4.PaintEnhancedSelection = False
        Me.DataGridViewX4.ReadOnly = True
        Me.DataGridViewX4.RowHeadersVisible = False
        Me.DataGridViewX4.RowTemplate.Height = 23
        Me.DataGridViewX4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX4.Size = New System.Drawing.Size(1005, 408)
        Me.DataGridViewX4.TabIndex = 100
        'DataGridViewTextBoxColumn12
        Me.DataGridViewTextBoxColumn12.HeaderText = "流水号"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 110
        'DataGridViewTextBoxColumn14
        Me.DataGridViewTextBoxColumn14.HeaderText = "充值日期"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 120
        'DataGridViewTextBoxColumn19
        Me.DataGridViewTextBoxColumn19.HeaderText = "会员卡号"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        'DataGridViewTextBoxColumn20
        Me.DataGridViewTextBoxColumn20.HeaderText = "会员姓名"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 80
        'DataGridViewTextBoxColumn21
        Me.DataGridViewTextBoxColumn21.HeaderText = "套餐编号"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        'DataGridViewTextBoxColumn22
        Me.DataGridViewTextBoxColumn22.HeaderText = "套餐类别"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        'DataGridViewTextBoxColumn24
        Me.DataGridViewTextBoxColumn24.HeaderText = "实收金额"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 80
        'DataGridViewTextBoxColumn25
        Me.DataGridViewTextBoxColumn25.HeaderText = "折扣"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        'DataGridViewTextBoxColumn26
        Me.DataGridViewTextBoxColumn26.HeaderText = "充套餐金额"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        'DataGridViewTextBoxColumn27
        Me.DataGridViewTextBoxColumn27.HeaderText = "充套餐次数"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        'DataGridViewTextBoxColumn28
        Me.DataGridViewTextBoxColumn28.HeaderText = "欠款金额"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 90
        'DataGridViewTextBoxColumn29
        Me.DataGridViewTextBoxColumn29.HeaderText = "员工"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 80
        'DataGridViewTextBoxColumn30
        Me.DataGridViewTextBoxColumn30.HeaderText = "充值分类"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        'Column8
        Me.Column8.HeaderText = "美容顾问"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        'DataGridViewTextBoxColumn32
        Me.DataGridViewTextBoxColumn32.HeaderText = "操作员"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 80
        'DataGridViewTextBoxColumn31
        Me.DataGridViewTextBoxColumn31.HeaderText = "备注"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 120
        'PanelEx8
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.Controls.Add(Me.ComboBoxEx6)
        Me.PanelEx8.Controls.Add(Me.Label53)
        Me.PanelEx8.Controls.Add(Me.TextBoxX16)
        Me.PanelEx8.Controls.Add(Me.Label54)
        Me.PanelEx8.Controls.Add(Me.ComboBoxEx7)
        Me.PanelEx8.Controls.Add(Me.DateTimeInput11)
        Me.PanelEx8.Controls.Add(Me.DateTimeInput12)
        Me.PanelEx8.Controls.Add(Me.Label55)
        Me.PanelEx8.Controls.Add(Me.Label56)
        Me.PanelEx8.Controls.Add(Me.Label57)
        Me.PanelEx8.Controls.Add(Me.ButtonX13)
        Me.PanelEx8.Controls.Add(Me.ButtonX14)
        Me.PanelEx8.Controls.Add(Me.Label58)
        Me.PanelEx8.Location = New System.Drawing.Point(9, 12)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(1005, 58)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 99
        'ComboBoxEx6
        Me.ComboBoxEx6.DisplayMember = "Text"
        Me.ComboBoxEx6.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx6.FormattingEnabled = True
        Me.ComboBoxEx6.ItemHeight = 15
        Me.ComboBoxEx6.Location = New System.Drawing.Point(530, 18)
        Me.ComboBoxEx6.Name = "ComboBoxEx6"
        Me.ComboBoxEx6.Size = New System.Drawing.Size(102, 21)
        Me.ComboBoxEx6.TabIndex = 47
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Location = New System.Drawing.Point(470, 22)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 12)
        Me.Label53.TabIndex = 48
        Me.Label53.Text = "充值类别："
        'TextBoxX16
        Me.TextBoxX16.Border.Class = "TextBoxBorder"
        Me.TextBoxX16.Location = New System.Drawing.Point(728, 18)
        Me.TextBoxX16.Name = "TextBoxX16"
        Me.TextBoxX16.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxX16.TabIndex = 8
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(638, 22)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(95, 12)
        Me.Label54.TabIndex = 7
        Me.Label54.Text = "会员卡号/姓名："
        'ComboBoxEx7
        Me.ComboBoxEx7.DisplayMember = "Text"
        Me.ComboBoxEx7.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx7.FormattingEnabled = True
        Me.ComboBoxEx7.ItemHeight = 15
        Me.ComboBoxEx7.Location = New System.Drawing.Point(379, 17)
        Me.ComboBoxEx7.Name = "ComboBoxEx7"
        Me.ComboBoxEx7.Size = New System.Drawing.Size(87, 21)
        Me.ComboBoxEx7.TabIndex = 3
        'DateTimeInput11
        Me.DateTimeInput11.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput11.ButtonDropDown.Visible = True
        Me.DateTimeInput11.Location = New System.Drawing.Point(213, 17)
        Me.DateTimeInput11.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput11.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput11.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput11.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput11.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput11.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput11.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput11.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput11.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput11.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput11.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput11.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput11.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput11.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput11.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput11.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput11.Name = "DateTimeInput11"
        Me.DateTimeInput11.Size = New System.Drawing.Size(113, 21)
        Me.DateTimeInput11.TabIndex = 2
        Me.DateTimeInput11.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'DateTimeInput12
        Me.DateTimeInput12.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput12.ButtonDropDown.Visible = True
        Me.DateTimeInput12.Location = New System.Drawing.Point(82, 17)
        Me.DateTimeInput12.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput12.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput12.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput12.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput12.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput12.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput12.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput12.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput12.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput12.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput12.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput12.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput12.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput12.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput12.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput12.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput12.Name = "DateTimeInput12"
        Me.DateTimeInput12.Size = New System.Drawing.Size(108, 21)
        Me.DateTimeInput12.TabIndex = 1
        Me.DateTimeInput12.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(63, 21)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(17, 12)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "从"
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(193, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(17, 12)
        Me.Label56.TabIndex = 5
        Me.Label56.Text = "到"
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(4, 21)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(65, 12)
        Me.Label57.TabIndex = 4
        Me.Label57.Text = "日期范围："
        'ButtonX13
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX13.Location = New System.Drawing.Point(884, 17)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(111, 23)
        Me.ButtonX13.TabIndex = 5
        Me.ButtonX13.Text = "导出统计结果Excel"
        'ButtonX14
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX14.Location = New System.Drawing.Point(823, 17)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Size = New System.Drawing.Size(55, 23)
        Me.ButtonX14.TabIndex = 4
        Me.ButtonX14.Text = "统计"
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(330, 21)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(53, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "操作员："
        'TextBoxX17
        Me.TextBoxX17.Border.Class = "TextBoxBorder"
        Me.TextBoxX17.Location = New System.Drawing.Point(557, 493)
        Me.TextBoxX17.Name = "TextBoxX17"
        Me.TextBoxX17.ReadOnly = True
        Me.TextBoxX17.Size = New System.Drawing.Size(78, 21)
        Me.TextBoxX17.TabIndex = 97
        'TextBoxX18
        Me.TextBoxX18.Border.Class = "TextBoxBorder"
        Me.TextBoxX18.Location = New System.Drawing.Point(745, 493)
        Me.TextBoxX18.Name = "TextBoxX18"
        Me.TextBoxX18.ReadOnly = True
        Me.TextBoxX18.Size = New System.Drawing.Size(79, 21)
        Me.TextBoxX18.TabIndex = 96
        'TextBoxX19
        Me.TextBoxX19.Border.Class = "TextBoxBorder"
        Me.TextBoxX19.Location = New System.Drawing.Point(230, 492)
        Me.TextBoxX19.Name = "TextBoxX19"
        Me.TextBoxX19.ReadOnly = True
        Me.TextBoxX19.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxX19.TabIndex = 95
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label59.Location = New System.Drawing.Point(646, 498)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(101, 12)
        Me.Label59.TabIndex = 93
        Me.Label59.Text = "合计充套餐次数："
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label60.Location = New System.Drawing.Point(486, 498)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(77, 12)
        Me.Label60.TabIndex = 94
        Me.Label60.Text = "欠款总金额："
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label61.Location = New System.Drawing.Point(153, 498)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 12)
        Me.Label61.TabIndex = 91
        Me.Label61.Text = "实收总金额："
        'TabItem3
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "充服务套餐明细"
        'TabControlPanel2
        Me.TabControlPanel2.Controls.Add(Me.PanelEx2)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1027, 596)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        'PanelEx2
        Me.PanelEx2.AutoScroll = True
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.zhuanfuwu)
        Me.PanelEx2.Controls.Add(Me.Label21)
        Me.PanelEx2.Controls.Add(Me.taocan)
        Me.PanelEx2.Controls.Add(Me.Label20)
        Me.PanelEx2.Controls.Add(Me.TextBoxX7)
        Me.PanelEx2.Controls.Add(Me.Label42)
        Me.PanelEx2.Controls.Add(Me.DataGridViewX3)
        Me.PanelEx2.Controls.Add(Me.PanelEx5)
        Me.PanelEx2.Controls.Add(Me.TextBoxX10)
        Me.PanelEx2.Controls.Add(Me.TextBoxX11)
        Me.PanelEx2.Controls.Add(Me.TextBoxX12)
        Me.PanelEx2.Controls.Add(Me.Label49)
        Me.PanelEx2.Controls.Add(Me.Label50)
        Me.PanelEx2.Controls.Add(Me.Label51)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1025, 594)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 92
        'zhuanfuwu
        Me.zhuanfuwu.Border.Class = "TextBoxBorder"
        Me.zhuanfuwu.Location = New System.Drawing.Point(930, 493)
        Me.zhuanfuwu.Name = "zhuanfuwu"
        Me.zhuanfuwu.ReadOnly = True
        Me.zhuanfuwu.Size = New System.Drawing.Size(85, 21)
        Me.zhuanfuwu.TabIndex = 106
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label21.Location = New System.Drawing.Point(831, 498)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(101, 12)
        Me.Label21.TabIndex = 105
        Me.Label21.Text = "卡内金额转服务："
        'taocan
        Me.taocan.Border.Class = "TextBoxBorder"
        Me.taocan.Location = New System.Drawing.Point(400, 492)
        Me.taocan.Name = "taocan"
        Me.taocan.ReadOnly = True
        Me.taocan.Size = New System.Drawing.Size(76, 21)
        Me.taocan.TabIndex = 104
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label20.Location = New System.Drawing.Point(328, 497)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 12)
        Me.Label20.TabIndex = 103
        Me.Label20.Text = "充套餐金额："
        'TextBoxX7
        Me.TextBoxX7.Border.Class = "TextBoxBorder"
        Me.TextBoxX7.Location = New System.Drawing.Point(73, 493)
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.ReadOnly = True
        Me.TextBoxX7.Size = New System.Drawing.Size(72, 21)
        Me.TextBoxX7.TabIndex = 102
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label42.Location = New System.Drawing.Point(10, 497)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 12)
        Me.Label42.TabIndex = 101
        Me.Label42.Text = "显示条数："
        'DataGridViewX3
        Me.DataGridViewX3.AllowUserToAddRows = False
        Me.DataGridViewX3.AllowUserToDeleteRows = False
        Me.DataGridViewX3.AllowUserToOrderColumns = True
        Me.DataGridViewX3.AllowUserToResizeRows = False
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewX3.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.流水号, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.商品编号, Me.商品类别, Me.商品名称, Me.DataGridViewTextBoxColumn16, Me.Column5, Me.DataGridViewTextBoxColumn13, Me.Column7, Me.DataGridViewTextBoxColumn15, Me.员工, Me.Column6, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewX3.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX3.Location = New System.Drawing.Point(9, 76)
        Me.DataGridViewX3.MultiSelect = False
        Me.DataGridViewX3.Name = "DataGridViewX3"
        Me.DataGridViewX3.PaintEnhancedSelection = False
        Me.DataGridViewX3.ReadOnly = True
        Me.DataGridViewX3.RowHeadersVisible = False
        Me.DataGridViewX3.RowTemplate.Height = 23
        Me.DataGridViewX3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX3.Size = New System.Drawing.Size(1005, 408)
        Me.DataGridViewX3.TabIndex = 100
        '流水号
        Me.流水号.HeaderText = "流水号"
        Me.流水号.Name = "流水号"
        Me.流水号.ReadOnly = True
        Me.流水号.Width = 110
        'DataGridViewTextBoxColumn7
        Me.DataGridViewTextBoxColumn7.HeaderText = "充值日期"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 120
        'DataGridViewTextBoxColumn10
        Me.DataGridViewTextBoxColumn10.HeaderText = "会员卡号"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        'DataGridViewTextBoxColumn11
        Me.DataGridViewTextBoxColumn11.HeaderText = "会员姓名"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        '商品编号
        Me.商品编号.HeaderText = "商品编号"
        Me.商品编号.Name = "商品编号"
        Me.商品编号.ReadOnly = True
        '商品类别
        Me.商品类别.HeaderText = "商品类别"
        Me.商品类别.Name = "商品类别"
        Me.商品类别.ReadOnly = True
        '商品名称
        Me.商品名称.HeaderText = "商品名称"
        Me.商品名称.Name = "商品名称"
        Me.商品名称.ReadOnly = True
        Me.商品名称.Width = 110
        'DataGridViewTextBoxColumn16
        Me.DataGridViewTextBoxColumn16.HeaderText = "实收现金"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 80
        'Column5
        Me.Column5.HeaderText = "充套餐金额"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        'DataGridViewTextBoxColumn13
        Me.DataGridViewTextBoxColumn13.HeaderText = "欠款金额"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 80
        'Column7
        Me.Column7.HeaderText = "卡余额转服务"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        'DataGridViewTextBoxColumn15
        Me.DataGridViewTextBoxColumn15.HeaderText = "充消费次数"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 90
        '员工
        Me.员工.HeaderText = "员工"
        Me.员工.Name = "员工"
        Me.员工.ReadOnly = True
        Me.员工.Width = 80
        'Column6
        Me.Column6.HeaderText = "充值分类"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        'DataGridViewTextBoxColumn17
        Me.DataGridViewTextBoxColumn17.HeaderText = "备注"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 120
        'DataGridViewTextBoxColumn18
        Me.DataGridViewTextBoxColumn18.HeaderText = "操作员"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 80
        'PanelEx5
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.Controls.Add(Me.PRODUCT_GROUP_ID2)
        Me.PanelEx5.Controls.Add(Me.Label18)
        Me.PanelEx5.Controls.Add(Me.TextBoxX8)
        Me.PanelEx5.Controls.Add(Me.Label43)
        Me.PanelEx5.Controls.Add(Me.ComboBoxEx5)
        Me.PanelEx5.Controls.Add(Me.DateTimeInput9)
        Me.PanelEx5.Controls.Add(Me.DateTimeInput10)
        Me.PanelEx5.Controls.Add(Me.Label44)
        Me.PanelEx5.Controls.Add(Me.Label45)
        Me.PanelEx5.Controls.Add(Me.Label46)
        Me.PanelEx5.Controls.Add(Me.ButtonX11)
        Me.PanelEx5.Controls.Add(Me.ButtonX12)
        Me.PanelEx5.Controls.Add(Me.Label47)
        Me.PanelEx5.Location = New System.Drawing.Point(9, 12)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(1005, 58)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 99
        'PRODUCT_GROUP_ID2
        Me.PRODUCT_GROUP_ID2.DisplayMember = "Text"
        Me.PRODUCT_GROUP_ID2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.PRODUCT_GROUP_ID2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PRODUCT_GROUP_ID2.FormattingEnabled = True
        Me.PRODUCT_GROUP_ID2.ItemHeight = 15
        Me.PRODUCT_GROUP_ID2.Location = New System.Drawing.Point(530, 18)
        Me.PRODUCT_GROUP_ID2.Name = "PRODUCT_GROUP_ID2"
        Me.PRODUCT_GROUP_ID2.Size = New System.Drawing.Size(102, 21)
        Me.PRODUCT_GROUP_ID2.TabIndex = 47
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(470, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "服务类别："
        'TextBoxX8
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.Location = New System.Drawing.Point(728, 18)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxX8.TabIndex = 8
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(638, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(95, 12)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "会员卡号/姓名："
        'ComboBoxEx5
        Me.ComboBoxEx5.DisplayMember = "Text"
        Me.ComboBoxEx5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx5.FormattingEnabled = True
        Me.ComboBoxEx5.ItemHeight = 15
        Me.ComboBoxEx5.Location = New System.Drawing.Point(379, 17)
        Me.ComboBoxEx5.Name = "ComboBoxEx5"
        Me.ComboBoxEx5.Size = New System.Drawing.Size(87, 21)
        Me.ComboBoxEx5.TabIndex = 3
        'DateTimeInput9
        Me.DateTimeInput9.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput9.ButtonDropDown.Visible = True
        Me.DateTimeInput9.Location = New System.Drawing.Point(213, 17)
        Me.DateTimeInput9.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput9.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput9.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput9.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput9.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput9.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput9.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput9.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput9.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput9.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput9.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput9.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput9.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput9.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput9.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput9.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput9.Name = "DateTimeInput9"
        Me.DateTimeInput9.Size = New System.Drawing.Size(113, 21)
        Me.DateTimeInput9.TabIndex = 2
        Me.DateTimeInput9.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'DateTimeInput10
        Me.DateTimeInput10.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput10.ButtonDropDown.Visible = True
        Me.DateTimeInput10.Location = New System.Drawing.Point(82, 17)
        Me.DateTimeInput10.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput10.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput10.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput10.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput10.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput10.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput10.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput10.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput10.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput10.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput10.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput10.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput10.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput10.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput10.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput10.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput10.Name = "DateTimeInput10"
        Me.DateTimeInput10.Size = New System.Drawing.Size(108, 21)
        Me.DateTimeInput10.TabIndex = 1
        Me.DateTimeInput10.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(63, 21)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(17, 12)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "从"
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(193, 21)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(17, 12)
        Me.Label45.TabIndex = 5
        Me.Label45.Text = "到"
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(4, 21)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(65, 12)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "日期范围："
        'ButtonX11
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX11.Location = New System.Drawing.Point(884, 17)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(111, 23)
        Me.ButtonX11.TabIndex = 5
        Me.ButtonX11.Text = "导出统计结果Excel"
        'ButtonX12
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX12.Location = New System.Drawing.Point(823, 17)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(55, 23)
        Me.ButtonX12.TabIndex = 4
        Me.ButtonX12.Text = "统计"
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(330, 21)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 12)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "操作员："
        'TextBoxX10
        Me.TextBoxX10.Border.Class = "TextBoxBorder"
        Me.TextBoxX10.Location = New System.Drawing.Point(557, 493)
        Me.TextBoxX10.Name = "TextBoxX10"
        Me.TextBoxX10.ReadOnly = True
        Me.TextBoxX10.Size = New System.Drawing.Size(78, 21)
        Me.TextBoxX10.TabIndex = 97
        'TextBoxX11
        Me.TextBoxX11.Border.Class = "TextBoxBorder"
        Me.TextBoxX11.Location = New System.Drawing.Point(745, 493)
        Me.TextBoxX11.Name = "TextBoxX11"
        Me.TextBoxX11.ReadOnly = True
        Me.TextBoxX11.Size = New System.Drawing.Size(79, 21)
        Me.TextBoxX11.TabIndex = 96
        'TextBoxX12
        Me.TextBoxX12.Border.Class = "TextBoxBorder"
        Me.TextBoxX12.Location = New System.Drawing.Point(230, 492)
        Me.TextBoxX12.Name = "TextBoxX12"
        Me.TextBoxX12.ReadOnly = True
        Me.TextBoxX12.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxX12.TabIndex = 95
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label49.Location = New System.Drawing.Point(646, 498)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(101, 12)
        Me.Label49.TabIndex = 93
        Me.Label49.Text = "合计充消费次数："
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label50.Location = New System.Drawing.Point(486, 498)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(77, 12)
        Me.Label50.TabIndex = 94
        Me.Label50.Text = "欠款总金额："
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label51.Location = New System.Drawing.Point(153, 498)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(77, 12)
        Me.Label51.TabIndex = 91
        Me.Label51.Text = "实收总金额："
        'TabItem2
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "会员服务充值明细"
        'TabControlPanel1
        Me.TabControlPanel1.Controls.Add(Me.DataGridViewX1)
        Me.TabControlPanel1.Controls.Add(Me.PanelEx4)
        Me.TabControlPanel1.Controls.Add(Me.SHISHOU_MONEY)
        Me.TabControlPanel1.Controls.Add(Me.BONUS1)
        Me.TabControlPanel1.Controls.Add(Me.LEAVING_DEAL_TIMES)
        Me.TabControlPanel1.Controls.Add(Me.CHARGE_NUM)
        Me.TabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1027, 596)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        'DataGridViewX1
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.AllowUserToOrderColumns = True
        Me.DataGridViewX1.AllowUserToResizeRows = False
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewX1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.会员姓名, Me.DataGridViewTextBoxColumn5, Me.Column4, Me.充服务欠款, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.支付欠款, Me.Column1, Me.备注, Me.操作员})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(22, 97)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(979, 317)
        Me.DataGridViewX1.TabIndex = 88
        'Column3
        Me.Column3.HeaderText = "流水号"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 110
        'DataGridViewTextBoxColumn3
        Me.DataGridViewTextBoxColumn3.HeaderText = "充值日期"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 120
        'DataGridViewTextBoxColumn4
        Me.DataGridViewTextBoxColumn4.HeaderText = "会员卡号"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '会员姓名
        Me.会员姓名.HeaderText = "会员姓名"
        Me.会员姓名.Name = "会员姓名"
        Me.会员姓名.ReadOnly = True
        'DataGridViewTextBoxColumn5
        Me.DataGridViewTextBoxColumn5.HeaderText = "充值金额"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 90
        'Column4
        Me.Column4.HeaderText = "充套餐金额"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 90
        '充服务欠款
        Me.充服务欠款.HeaderText = "充服务欠款"
        Me.充服务欠款.Name = "充服务欠款"
        Me.充服务欠款.ReadOnly = True
        Me.充服务欠款.Width = 90
        'DataGridViewTextBoxColumn8
        Me.DataGridViewTextBoxColumn8.HeaderText = "充积分"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 90
        'DataGridViewTextBoxColumn9
        Me.DataGridViewTextBoxColumn9.HeaderText = "充消费次数"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 90
        '支付欠款
        Me.支付欠款.HeaderText = "支付欠款"
        Me.支付欠款.Name = "支付欠款"
        Me.支付欠款.ReadOnly = True
        'Column1
        Me.Column1.HeaderText = "实收总现金"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 90
        '备注
        Me.备注.HeaderText = "备注"
        Me.备注.Name = "备注"
        Me.备注.ReadOnly = True
        Me.备注.Width = 150
        '操作员
        Me.操作员.HeaderText = "操作员"
        Me.操作员.Name = "操作员"
        Me.操作员.ReadOnly = True
        Me.操作员.Width = 90
        'PanelEx4
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.Controls.Add(Me.Label6)
        Me.PanelEx4.Controls.Add(Me.huiyuan_xuanze)
        Me.PanelEx4.Controls.Add(Me.shangping_text1)
        Me.PanelEx4.Controls.Add(Me.Label5)
        Me.PanelEx4.Controls.Add(Me.OPERATOR_ID)
        Me.PanelEx4.Controls.Add(Me.EndData)
        Me.PanelEx4.Controls.Add(Me.StarData)
        Me.PanelEx4.Controls.Add(Me.Label4)
        Me.PanelEx4.Controls.Add(Me.Label2)
        Me.PanelEx4.Controls.Add(Me.Label1)
        Me.PanelEx4.Controls.Add(Me.ButtonX3)
        Me.PanelEx4.Controls.Add(Me.ButtonX4)
        Me.PanelEx4.Controls.Add(Me.Label27)
        Me.PanelEx4.Location = New System.Drawing.Point(16, 11)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(991, 58)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 87
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(12, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(395, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "提示：单击""会员充值统计""中查询结果某项可查看该项单笔充值服务项目."
        'huiyuan_xuanze
        Me.huiyuan_xuanze.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.huiyuan_xuanze.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.huiyuan_xuanze.Location = New System.Drawing.Point(711, 14)
        Me.huiyuan_xuanze.Name = "huiyuan_xuanze"
        Me.huiyuan_xuanze.Size = New System.Drawing.Size(55, 20)
        Me.huiyuan_xuanze.TabIndex = 9
        Me.huiyuan_xuanze.Text = "会员选择"
        'shangping_text1
        Me.shangping_text1.Border.Class = "TextBoxBorder"
        Me.shangping_text1.Location = New System.Drawing.Point(601, 14)
        Me.shangping_text1.Name = "shangping_text1"
        Me.shangping_text1.Size = New System.Drawing.Size(109, 21)
        Me.shangping_text1.TabIndex = 8
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(509, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "会员卡号/姓名："
        'OPERATOR_ID
        Me.OPERATOR_ID.DisplayMember = "Text"
        Me.OPERATOR_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.OPERATOR_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OPERATOR_ID.FormattingEnabled = True
        Me.OPERATOR_ID.ItemHeight = 15
        Me.OPERATOR_ID.Location = New System.Drawing.Point(400, 13)
        Me.OPERATOR_ID.Name = "OPERATOR_ID"
        Me.OPERATOR_ID.Size = New System.Drawing.Size(100, 21)
        Me.OPERATOR_ID.TabIndex = 3
        'EndData
        Me.EndData.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndData.ButtonDropDown.Visible = True
        Me.EndData.Location = New System.Drawing.Point(228, 13)
        Me.EndData.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.EndData.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.EndData.MonthCalendar.ClearButtonVisible = True
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndData.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndData.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.EndData.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.EndData.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.EndData.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.EndData.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndData.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.EndData.MonthCalendar.TodayButtonVisible = True
        Me.EndData.Name = "EndData"
        Me.EndData.Size = New System.Drawing.Size(113, 21)
        Me.EndData.TabIndex = 2
        Me.EndData.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'StarData
        Me.StarData.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.StarData.ButtonDropDown.Visible = True
        Me.StarData.Location = New System.Drawing.Point(94, 13)
        Me.StarData.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.StarData.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.StarData.MonthCalendar.ClearButtonVisible = True
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.StarData.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.StarData.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.StarData.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.StarData.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.StarData.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.StarData.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.StarData.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.StarData.MonthCalendar.TodayButtonVisible = True
        Me.StarData.Name = "StarData"
        Me.StarData.Size = New System.Drawing.Size(108, 21)
        Me.StarData.TabIndex = 1
        Me.StarData.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(71, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "从"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(205, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "到"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "日期范围："
        'ButtonX3
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(855, 13)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(121, 23)
        Me.ButtonX3.TabIndex = 5
        Me.ButtonX3.Text = "导出统计结果Excel"
        'ButtonX4
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(781, 13)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(67, 23)
        Me.ButtonX4.TabIndex = 4
        Me.ButtonX4.Text = "统计"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(348, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "操作员："
        'SHISHOU_MONEY
        Me.SHISHOU_MONEY.Border.Class = "TextBoxBorder"
        Me.SHISHOU_MONEY.Location = New System.Drawing.Point(631, 421)
        Me.SHISHOU_MONEY.Name = "SHISHOU_MONEY"
        Me.SHISHOU_MONEY.ReadOnly = True
        Me.SHISHOU_MONEY.Size = New System.Drawing.Size(73, 21)
        Me.SHISHOU_MONEY.TabIndex = 86
        Me.SHISHOU_MONEY.Text = "0"
        'BONUS1
        Me.BONUS1.Border.Class = "TextBoxBorder"
        Me.BONUS1.Location = New System.Drawing.Point(236, 421)
        Me.BONUS1.Name = "BONUS1"
        Me.BONUS1.ReadOnly = True
        Me.BONUS1.Size = New System.Drawing.Size(54, 21)
        Me.BONUS1.TabIndex = 85
        Me.BONUS1.Text = "0"
        'LEAVING_DEAL_TIMES
        Me.LEAVING_DEAL_TIMES.Border.Class = "TextBoxBorder"
        Me.LEAVING_DEAL_TIMES.Location = New System.Drawing.Point(368, 421)
        Me.LEAVING_DEAL_TIMES.Name = "LEAVING_DEAL_TIMES"
        Me.LEAVING_DEAL_TIMES.ReadOnly = True
        Me.LEAVING_DEAL_TIMES.Size = New System.Drawing.Size(51, 21)
        Me.LEAVING_DEAL_TIMES.TabIndex = 84
        Me.LEAVING_DEAL_TIMES.Text = "0"
        'CHARGE_NUM
        Me.CHARGE_NUM.Border.Class = "TextBoxBorder"
        Me.CHARGE_NUM.Location = New System.Drawing.Point(78, 421)
        Me.CHARGE_NUM.Name = "CHARGE_NUM"
        Me.CHARGE_NUM.ReadOnly = True
        Me.CHARGE_NUM.Size = New System.Drawing.Size(78, 21)
        Me.CHARGE_NUM.TabIndex = 83
        Me.CHARGE_NUM.Text = "0"
        'PanelEx1
        Me.PanelEx1.AutoScroll = True
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.GroupPanel2)
        Me.PanelEx1.Controls.Add(Me.qiankuan)
        Me.PanelEx1.Controls.Add(Me.GroupPanel1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1025, 594)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 91
        'GroupPanel2
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.ListViewEx1)
        Me.GroupPanel2.Location = New System.Drawing.Point(15, 453)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(991, 126)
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
        Me.GroupPanel2.Text = "会员单笔充值明细"
        'ListViewEx1
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(3, 3)
        Me.ListViewEx1.MultiSelect = False
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(979, 96)
        Me.ListViewEx1.TabIndex = 18
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        'ColumnHeader1
        Me.ColumnHeader1.Text = "流水号"
        Me.ColumnHeader1.Width = 115
        'ColumnHeader2
        Me.ColumnHeader2.Text = "充值日期"
        Me.ColumnHeader2.Width = 130
        'ColumnHeader3
        Me.ColumnHeader3.Text = "会员卡号"
        Me.ColumnHeader3.Width = 90
        'ColumnHeader4
        Me.ColumnHeader4.Text = "会员姓名"
        Me.ColumnHeader4.Width = 70
        'ColumnHeader5
        Me.ColumnHeader5.Text = "商品编号"
        Me.ColumnHeader5.Width = 80
        'ColumnHeader6
        Me.ColumnHeader6.Text = "商品名称"
        Me.ColumnHeader6.Width = 100
        'ColumnHeader7
        Me.ColumnHeader7.Text = "实收现金"
        Me.ColumnHeader7.Width = 63
        'ColumnHeader8
        Me.ColumnHeader8.Text = "欠款金额"
        Me.ColumnHeader8.Width = 63
        'ColumnHeader9
        Me.ColumnHeader9.Text = "充消费次数"
        Me.ColumnHeader9.Width = 75
        'ColumnHeader10
        Me.ColumnHeader10.Text = "员工"
        'ColumnHeader11
        Me.ColumnHeader11.Text = "备注"
        Me.ColumnHeader11.Width = 70
        'ColumnHeader12
        Me.ColumnHeader12.Text = "操作员"
        'qiankuan
        Me.qiankuan.Border.Class = "TextBoxBorder"
        Me.qiankuan.Location = New System.Drawing.Point(779, 420)
        Me.qiankuan.Name = "qiankuan"
        Me.qiankuan.ReadOnly = True
        Me.qiankuan.Size = New System.Drawing.Size(76, 21)
        Me.qiankuan.TabIndex = 90
        Me.qiankuan.Text = "0"
        'GroupPanel1
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.zongtaocan)
        Me.GroupPanel1.Controls.Add(Me.LabelX7)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX9)
        Me.GroupPanel1.Controls.Add(Me.LabelX6)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Location = New System.Drawing.Point(15, 71)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(991, 379)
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
        Me.GroupPanel1.TabIndex = 91
        Me.GroupPanel1.Text = "会员充值统计"
        'zongtaocan
        Me.zongtaocan.Border.Class = "TextBoxBorder"
        Me.zongtaocan.Location = New System.Drawing.Point(480, 328)
        Me.zongtaocan.Name = "zongtaocan"
        Me.zongtaocan.ReadOnly = True
        Me.zongtaocan.Size = New System.Drawing.Size(69, 21)
        Me.zongtaocan.TabIndex = 92
        Me.zongtaocan.Text = "0"
        'LabelX7
        Me.LabelX7.Location = New System.Drawing.Point(406, 330)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(79, 17)
        Me.LabelX7.TabIndex = 93
        Me.LabelX7.Text = "充套餐金额："
        'TextBoxX9
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Location = New System.Drawing.Point(904, 327)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.ReadOnly = True
        Me.TextBoxX9.Size = New System.Drawing.Size(77, 21)
        Me.TextBoxX9.TabIndex = 90
        Me.TextBoxX9.Text = "0"
        'LabelX6
        Me.LabelX6.Location = New System.Drawing.Point(843, 330)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(67, 17)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "支付欠款："
        'LabelX5
        Me.LabelX5.Location = New System.Drawing.Point(689, 332)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(80, 17)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "充服务欠款："
        'LabelX4
        Me.LabelX4.Location = New System.Drawing.Point(552, 331)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(66, 17)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "实收现金："
        'LabelX2
        Me.LabelX2.Location = New System.Drawing.Point(275, 331)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(94, 17)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "充消费次数："
        'LabelX3
        Me.LabelX3.Location = New System.Drawing.Point(142, 331)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(81, 17)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "合计充积分："
        'LabelX1
        Me.LabelX1.Location = New System.Drawing.Point(0, 331)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 17)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "充值金额："
        'TabItem1
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.LightBorderColor = System.Drawing.SystemColors.Control
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "会员充值统计"
        'TextBoxX4
        Me.TextBoxX4.Border.Class = "TextBoxBorder"
        Me.TextBoxX4.Location = New System.Drawing.Point(631, 18)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(109, 21)
        Me.TextBoxX4.TabIndex = 8
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(539, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(95, 12)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "会员卡号/姓名："
        'ComboBoxEx2
        Me.ComboBoxEx2.DisplayMember = "Text"
        Me.ComboBoxEx2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx2.FormattingEnabled = True
        Me.ComboBoxEx2.ItemHeight = 15
        Me.ComboBoxEx2.Location = New System.Drawing.Point(426, 17)
        Me.ComboBoxEx2.Name = "ComboBoxEx2"
        Me.ComboBoxEx2.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxEx2.TabIndex = 3
        'DateTimeInput3
        Me.DateTimeInput3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput3.ButtonDropDown.Visible = True
        Me.DateTimeInput3.Location = New System.Drawing.Point(244, 17)
        Me.DateTimeInput3.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput3.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput3.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput3.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput3.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput3.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput3.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput3.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput3.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput3.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput3.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput3.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput3.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput3.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput3.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput3.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput3.Name = "DateTimeInput3"
        Me.DateTimeInput3.Size = New System.Drawing.Size(113, 21)
        Me.DateTimeInput3.TabIndex = 2
        Me.DateTimeInput3.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'DateTimeInput4
        Me.DateTimeInput4.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput4.ButtonDropDown.Visible = True
        Me.DateTimeInput4.Location = New System.Drawing.Point(110, 17)
        Me.DateTimeInput4.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput4.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput4.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput4.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput4.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput4.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput4.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput4.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput4.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput4.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput4.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput4.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput4.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput4.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput4.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput4.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput4.Name = "DateTimeInput4"
        Me.DateTimeInput4.Size = New System.Drawing.Size(108, 21)
        Me.DateTimeInput4.TabIndex = 1
        Me.DateTimeInput4.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(87, 21)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "从"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(221, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "到"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(16, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 12)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "日期范围："
        'ButtonX5
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX5.Location = New System.Drawing.Point(847, 17)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(121, 23)
        Me.ButtonX5.TabIndex = 5
        Me.ButtonX5.Text = "导出统计结果Excel"
        'ButtonX6
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX6.Location = New System.Drawing.Point(751, 17)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(87, 23)
        Me.ButtonX6.TabIndex = 4
        Me.ButtonX6.Text = "统计"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(374, 21)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 12)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "操作员："
        'TextBoxX5
        Me.TextBoxX5.Border.Class = "TextBoxBorder"
        Me.TextBoxX5.Location = New System.Drawing.Point(631, 18)
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.Size = New System.Drawing.Size(109, 21)
        Me.TextBoxX5.TabIndex = 8
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(539, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(95, 12)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "会员卡号/姓名："
        'ComboBoxEx3
        Me.ComboBoxEx3.DisplayMember = "Text"
        Me.ComboBoxEx3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx3.FormattingEnabled = True
        Me.ComboBoxEx3.ItemHeight = 15
        Me.ComboBoxEx3.Location = New System.Drawing.Point(426, 17)
        Me.ComboBoxEx3.Name = "ComboBoxEx3"
        Me.ComboBoxEx3.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxEx3.TabIndex = 3
        'DateTimeInput5
        Me.DateTimeInput5.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput5.ButtonDropDown.Visible = True
        Me.DateTimeInput5.Location = New System.Drawing.Point(244, 17)
        Me.DateTimeInput5.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput5.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput5.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput5.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput5.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput5.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput5.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput5.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput5.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput5.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput5.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput5.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput5.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput5.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput5.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput5.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput5.Name = "DateTimeInput5"
        Me.DateTimeInput5.Size = New System.Drawing.Size(113, 21)
        Me.DateTimeInput5.TabIndex = 2
        Me.DateTimeInput5.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'DateTimeInput6
        Me.DateTimeInput6.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput6.ButtonDropDown.Visible = True
        Me.DateTimeInput6.Location = New System.Drawing.Point(110, 17)
        Me.DateTimeInput6.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput6.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput6.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput6.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput6.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput6.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput6.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput6.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput6.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput6.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput6.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput6.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput6.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput6.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput6.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput6.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput6.Name = "DateTimeInput6"
        Me.DateTimeInput6.Size = New System.Drawing.Size(108, 21)
        Me.DateTimeInput6.TabIndex = 1
        Me.DateTimeInput6.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(87, 21)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "从"
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(221, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 12)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "到"
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(16, 21)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 12)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "日期范围："
        'ButtonX7
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX7.Location = New System.Drawing.Point(847, 17)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(121, 23)
        Me.ButtonX7.TabIndex = 5
        Me.ButtonX7.Text = "导出统计结果Excel"
        'ButtonX8
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX8.Location = New System.Drawing.Point(751, 17)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(87, 23)
        Me.ButtonX8.TabIndex = 4
        Me.ButtonX8.Text = "统计"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(374, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 12)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "操作员："
        'TextBoxX6
        Me.TextBoxX6.Border.Class = "TextBoxBorder"
        Me.TextBoxX6.Location = New System.Drawing.Point(631, 18)
        Me.TextBoxX6.Name = "TextBoxX6"
        Me.TextBoxX6.Size = New System.Drawing.Size(109, 21)
        Me.TextBoxX6.TabIndex = 8
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(539, 22)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(95, 12)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "会员卡号/姓名："
        'ComboBoxEx4
        Me.ComboBoxEx4.DisplayMember = "Text"
        Me.ComboBoxEx4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx4.FormattingEnabled = True
        Me.ComboBoxEx4.ItemHeight = 15
        Me.ComboBoxEx4.Location = New System.Drawing.Point(426, 17)
        Me.ComboBoxEx4.Name = "ComboBoxEx4"
        Me.ComboBoxEx4.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxEx4.TabIndex = 3
        'DateTimeInput7
        Me.DateTimeInput7.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput7.ButtonDropDown.Visible = True
        Me.DateTimeInput7.Location = New System.Drawing.Point(244, 17)
        Me.DateTimeInput7.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput7.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput7.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput7.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput7.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput7.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput7.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput7.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput7.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput7.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput7.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput7.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput7.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput7.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput7.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput7.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput7.Name = "DateTimeInput7"
        Me.DateTimeInput7.Size = New System.Drawing.Size(113, 21)
        Me.DateTimeInput7.TabIndex = 2
        Me.DateTimeInput7.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'DateTimeInput8
        Me.DateTimeInput8.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateTimeInput8.ButtonDropDown.Visible = True
        Me.DateTimeInput8.Location = New System.Drawing.Point(110, 17)
        Me.DateTimeInput8.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.DateTimeInput8.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DateTimeInput8.MonthCalendar.ClearButtonVisible = True
        Me.DateTimeInput8.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateTimeInput8.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput8.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateTimeInput8.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateTimeInput8.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateTimeInput8.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateTimeInput8.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.DateTimeInput8.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DateTimeInput8.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.DateTimeInput8.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateTimeInput8.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateTimeInput8.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateTimeInput8.MonthCalendar.TodayButtonVisible = True
        Me.DateTimeInput8.Name = "DateTimeInput8"
        Me.DateTimeInput8.Size = New System.Drawing.Size(108, 21)
        Me.DateTimeInput8.TabIndex = 1
        Me.DateTimeInput8.Value = New Date(2010, 10, 20, 0, 0, 0, 0)
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(87, 21)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(17, 12)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "从"
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(221, 21)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(17, 12)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "到"
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 21)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(65, 12)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "日期范围："
        'ButtonX9
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.Location = New System.Drawing.Point(847, 17)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(121, 23)
        Me.ButtonX9.TabIndex = 5
        Me.ButtonX9.Text = "导出统计结果Excel"
        'ButtonX10
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Location = New System.Drawing.Point(751, 17)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(87, 23)
        Me.ButtonX10.TabIndex = 4
        Me.ButtonX10.Text = "统计"
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(374, 21)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 12)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "操作员："
        'AddFondsStat
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "AddFondsStat"
        Me.Size = New System.Drawing.Size(1027, 651)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.DateTimeInput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeInput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        CType(Me.DataGridViewX4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx8.PerformLayout()
        CType(Me.DateTimeInput11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeInput12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.DataGridViewX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        CType(Me.DateTimeInput9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeInput10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        CType(Me.EndData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StarData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.DateTimeInput3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeInput4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeInput5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeInput6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeInput7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeInput8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
