Partial Class MainForm
    Inherits DevComponents.DotNetBar.Office2007Form

    '注意: 下面是 Windows 窗体设计器所需的过程。
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.GalleryContainer2 = New DevComponents.DotNetBar.GalleryContainer
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar7 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar14 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonBar13 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonBar12 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonPanel10 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar11 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonPanel9 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar9 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonPanel8 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonPanel7 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar10 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar
        Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem6 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem7 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem8 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem9 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem2 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem4 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem3 = New DevComponents.DotNetBar.RibbonTabItem
        Me.在线咨讯 = New DevComponents.DotNetBar.RibbonTabItem
        Me.Office2007StartButton1 = New DevComponents.DotNetBar.Office2007StartButton
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem
        Me.GalleryContainer1 = New DevComponents.DotNetBar.GalleryContainer
        Me.labelItem8 = New DevComponents.DotNetBar.LabelItem
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.shouye_1 = New DevComponents.DotNetBar.ButtonX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_USBKey = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_USBKeyReg = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_TanChuang = New System.Windows.Forms.Timer(Me.components)
        Me.HomePage = New DevComponents.DotNetBar.ButtonItem
        Me.Relief = New DevComponents.DotNetBar.ButtonItem
        Me.ExitSystem = New DevComponents.DotNetBar.ButtonItem
        Me.TANCHUANG = New DevComponents.DotNetBar.ButtonItem
        Me.SysHelp = New DevComponents.DotNetBar.ButtonItem
        Me.OfficialSite = New DevComponents.DotNetBar.ButtonItem
        Me.SystemHome = New DevComponents.DotNetBar.ButtonItem
        Me.AddMember1 = New DevComponents.DotNetBar.ButtonItem
        Me.HYFunds1 = New DevComponents.DotNetBar.ButtonItem
        Me.Consume1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem
        Me.SkinTest1 = New DevComponents.DotNetBar.ButtonItem
        Me.MSM1 = New DevComponents.DotNetBar.ButtonItem
        Me.Birthday = New DevComponents.DotNetBar.ButtonItem
        Me.CEvent = New DevComponents.DotNetBar.ButtonItem
        Me.telshow = New DevComponents.DotNetBar.ButtonItem
        Me.MSM = New DevComponents.DotNetBar.ButtonItem
        Me.TextBoxItem1 = New DevComponents.DotNetBar.TextBoxItem
        Me.FanYi = New DevComponents.DotNetBar.ButtonItem
        Me.Calendar = New DevComponents.DotNetBar.ButtonItem
        Me.Calc = New DevComponents.DotNetBar.ButtonItem
        Me.CNotepad = New DevComponents.DotNetBar.ButtonItem
        Me.AddMember = New DevComponents.DotNetBar.ButtonItem
        Me.HYFunds = New DevComponents.DotNetBar.ButtonItem
        Me.Consume = New DevComponents.DotNetBar.ButtonItem
        Me.Member = New DevComponents.DotNetBar.ButtonItem
        Me.Integral = New DevComponents.DotNetBar.ButtonItem
        Me.SkinTest = New DevComponents.DotNetBar.ButtonItem
        Me.CRM = New DevComponents.DotNetBar.ButtonItem
        Me.MemberReservation = New DevComponents.DotNetBar.ButtonItem
        Me.ConsumeStat = New DevComponents.DotNetBar.ButtonItem
        Me.AddFondsStat = New DevComponents.DotNetBar.ButtonItem
        Me.MemberStat = New DevComponents.DotNetBar.ButtonItem
        Me.IntegralSearch = New DevComponents.DotNetBar.ButtonItem
        Me.MembersToShop = New DevComponents.DotNetBar.ButtonItem
        Me.Returns_Records = New DevComponents.DotNetBar.ButtonItem
        Me.Referral_Member = New DevComponents.DotNetBar.ButtonItem
        Me.ArrearsDetailQuery = New DevComponents.DotNetBar.ButtonItem
        Me.Return_Customers = New DevComponents.DotNetBar.ButtonItem
        Me.Test_Details = New DevComponents.DotNetBar.ButtonItem
        Me.BaseSet = New DevComponents.DotNetBar.ButtonItem
        Me.CaoZuoYuanSet = New DevComponents.DotNetBar.ButtonItem
        Me.MemberTypeSet = New DevComponents.DotNetBar.ButtonItem
        Me.Employees_Classified = New DevComponents.DotNetBar.ButtonItem
        Me.CommissionSetUp = New DevComponents.DotNetBar.ButtonItem
        Me.Stage_Commission = New DevComponents.DotNetBar.ButtonItem
        Me.TestSetup = New DevComponents.DotNetBar.ButtonItem
        Me.DataBackSet = New DevComponents.DotNetBar.ButtonItem
        Me.DataClear = New DevComponents.DotNetBar.ButtonItem
        Me.MsmSet = New DevComponents.DotNetBar.ButtonItem
        Me.ConsumeStat1 = New DevComponents.DotNetBar.ButtonItem
        Me.AddFondsStat1 = New DevComponents.DotNetBar.ButtonItem
        Me.MemberStat1 = New DevComponents.DotNetBar.ButtonItem
        Me.MembersToShop1 = New DevComponents.DotNetBar.ButtonItem
        Me.IntegralSearch1 = New DevComponents.DotNetBar.ButtonItem
        Me.TRACKRECORD1 = New DevComponents.DotNetBar.ButtonItem
        Me.ServiceCommission1 = New DevComponents.DotNetBar.ButtonItem
        Me.RechargeCommission1 = New DevComponents.DotNetBar.ButtonItem
        Me.PruductStat1 = New DevComponents.DotNetBar.ButtonItem
        Me.ColorPickerDropDown1 = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.ProfitAnalysis1 = New DevComponents.DotNetBar.ButtonItem
        Me.StorageDetails1 = New DevComponents.DotNetBar.ButtonItem
        Me.Staff = New DevComponents.DotNetBar.ButtonItem
        Me.TRACKRECORD = New DevComponents.DotNetBar.ButtonItem
        Me.REGISTRATION = New DevComponents.DotNetBar.ButtonItem
        Me.PanliStat = New DevComponents.DotNetBar.ButtonItem
        Me.RechargeCommission = New DevComponents.DotNetBar.ButtonItem
        Me.ServiceCommission = New DevComponents.DotNetBar.ButtonItem
        Me.MsmStat = New DevComponents.DotNetBar.ButtonItem
        Me.frmMain = New DevComponents.DotNetBar.ButtonItem
        Me.PruductStat = New DevComponents.DotNetBar.ButtonItem
        Me.StorageDetails = New DevComponents.DotNetBar.ButtonItem
        Me.ProfitAnalysis = New DevComponents.DotNetBar.ButtonItem
        Me.SaleStat = New DevComponents.DotNetBar.ButtonItem
        Me.PruductSet = New DevComponents.DotNetBar.ButtonItem
        Me.ProductStorage = New DevComponents.DotNetBar.ButtonItem
        Me.MeiLiSheQu = New DevComponents.DotNetBar.ButtonItem
        Me.XueXiGuanLi = New DevComponents.DotNetBar.ButtonItem
        Me.WangZhiDaQuan = New DevComponents.DotNetBar.ButtonItem
        Me.XinWenZiXun = New DevComponents.DotNetBar.ButtonItem
        Me.QiuZhiZaoPin = New DevComponents.DotNetBar.ButtonItem
        Me.ChanPinChaXun = New DevComponents.DotNetBar.ButtonItem
        Me.ZhuanJiaDaYi = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonControl1.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        Me.RibbonPanel4.SuspendLayout()
        Me.RibbonPanel6.SuspendLayout()
        Me.RibbonPanel10.SuspendLayout()
        Me.RibbonPanel9.SuspendLayout()
        Me.RibbonPanel8.SuspendLayout()
        Me.RibbonPanel7.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GalleryContainer2
        '
        Me.GalleryContainer2.BackgroundStyle.Class = "RibbonFileMenuColumnTwoContainer"
        Me.GalleryContainer2.EnableGalleryPopup = False
        Me.GalleryContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainer2.MinimumSize = New System.Drawing.Size(180, 240)
        Me.GalleryContainer2.MultiLine = False
        Me.GalleryContainer2.Name = "GalleryContainer2"
        Me.GalleryContainer2.PopupUsesStandardScrollbars = False
        '
        'LabelItem1
        '
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem1.CanCustomize = False
        Me.LabelItem1.Name = "LabelItem1"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RibbonControl1.CanCustomize = False
        Me.RibbonControl1.CategorizeMode = DevComponents.DotNetBar.eCategorizeMode.Categories
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel8)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel7)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel9)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel10)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel6)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RibbonTabItem1, Me.RibbonTabItem6, Me.RibbonTabItem7, Me.RibbonTabItem8, Me.RibbonTabItem9, Me.RibbonTabItem2, Me.RibbonTabItem4, Me.RibbonTabItem3, Me.在线咨讯})
        Me.RibbonControl1.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black
        Me.RibbonControl1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.RibbonControl1.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Office2007StartButton1, Me.ButtonItem1})
        Me.RibbonControl1.Size = New System.Drawing.Size(1024, 126)
        Me.RibbonControl1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonControl1.TabGroupHeight = 14
        Me.RibbonControl1.TabIndex = 5
        Me.RibbonControl1.Text = "RibbonControl1"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar3)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 25)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel1.Size = New System.Drawing.Size(1024, 99)
        Me.RibbonPanel1.TabIndex = 1
        '
        'RibbonBar3
        '
        Me.RibbonBar3.AutoOverflowEnabled = True
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.HomePage, Me.Relief, Me.ExitSystem})
        Me.RibbonBar3.Location = New System.Drawing.Point(746, 0)
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(276, 96)
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar3.TabIndex = 2
        Me.RibbonBar3.Text = "退出系统"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.AutoOverflowEnabled = True
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TANCHUANG, Me.SysHelp, Me.OfficialSite})
        Me.RibbonBar2.Location = New System.Drawing.Point(486, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(260, 96)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar2.TabIndex = 1
        Me.RibbonBar2.Text = "使用帮助"
        '
        'RibbonBar1
        '
        Me.RibbonBar1.AutoOverflowEnabled = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SystemHome, Me.AddMember1, Me.HYFunds1, Me.Consume1, Me.SkinTest1, Me.MSM1})
        Me.RibbonBar1.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(483, 96)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar1.TabIndex = 0
        Me.RibbonBar1.Text = "常用功能"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar6)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 25)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel3.Size = New System.Drawing.Size(1024, 99)
        Me.RibbonPanel3.TabIndex = 3
        Me.RibbonPanel3.Visible = False
        '
        'RibbonBar6
        '
        Me.RibbonBar6.AutoOverflowEnabled = True
        Me.RibbonBar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BaseSet, Me.CaoZuoYuanSet, Me.MemberTypeSet, Me.Employees_Classified, Me.CommissionSetUp, Me.Stage_Commission, Me.TestSetup, Me.DataBackSet, Me.DataClear, Me.MsmSet})
        Me.RibbonBar6.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar6.Name = "RibbonBar6"
        Me.RibbonBar6.Size = New System.Drawing.Size(909, 96)
        Me.RibbonBar6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar6.TabIndex = 0
        Me.RibbonBar6.Text = "系统设置"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar7)
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Location = New System.Drawing.Point(0, 25)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel4.Size = New System.Drawing.Size(1024, 99)
        Me.RibbonPanel4.TabIndex = 4
        Me.RibbonPanel4.Visible = False
        '
        'RibbonBar7
        '
        Me.RibbonBar7.AutoOverflowEnabled = True
        Me.RibbonBar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar7.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Birthday, Me.CEvent, Me.telshow, Me.MSM, Me.FanYi, Me.Calendar, Me.Calc, Me.CNotepad})
        Me.RibbonBar7.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar7.Name = "RibbonBar7"
        Me.RibbonBar7.Size = New System.Drawing.Size(725, 96)
        Me.RibbonBar7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar7.TabIndex = 0
        Me.RibbonBar7.Text = "实用工具"
        '
        'RibbonPanel6
        '
        Me.RibbonPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar14)
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar13)
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar12)
        Me.RibbonPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel6.Location = New System.Drawing.Point(0, 25)
        Me.RibbonPanel6.Name = "RibbonPanel6"
        Me.RibbonPanel6.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel6.Size = New System.Drawing.Size(1024, 99)
        Me.RibbonPanel6.TabIndex = 7
        Me.RibbonPanel6.Visible = False
        '
        'RibbonBar14
        '
        Me.RibbonBar14.AutoOverflowEnabled = True
        Me.RibbonBar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar14.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ConsumeStat1, Me.AddFondsStat1, Me.MemberStat1, Me.MembersToShop1, Me.IntegralSearch1})
        Me.RibbonBar14.Location = New System.Drawing.Point(556, 0)
        Me.RibbonBar14.Name = "RibbonBar14"
        Me.RibbonBar14.Size = New System.Drawing.Size(456, 96)
        Me.RibbonBar14.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar14.TabIndex = 3
        Me.RibbonBar14.Text = "人事管理"
        '
        'RibbonBar13
        '
        Me.RibbonBar13.AutoOverflowEnabled = True
        Me.RibbonBar13.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar13.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TRACKRECORD1, Me.ServiceCommission1, Me.RechargeCommission1})
        Me.RibbonBar13.Location = New System.Drawing.Point(275, 0)
        Me.RibbonBar13.Name = "RibbonBar13"
        Me.RibbonBar13.Size = New System.Drawing.Size(281, 96)
        Me.RibbonBar13.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar13.TabIndex = 2
        Me.RibbonBar13.Text = "薪资管理"
        '
        'RibbonBar12
        '
        Me.RibbonBar12.AutoOverflowEnabled = True
        Me.RibbonBar12.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar12.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.PruductStat1, Me.ProfitAnalysis1, Me.StorageDetails1})
        Me.RibbonBar12.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar12.Name = "RibbonBar12"
        Me.RibbonBar12.Size = New System.Drawing.Size(272, 96)
        Me.RibbonBar12.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar12.TabIndex = 1
        Me.RibbonBar12.Text = "商品管理"
        '
        'RibbonPanel10
        '
        Me.RibbonPanel10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel10.Controls.Add(Me.RibbonBar11)
        Me.RibbonPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel10.Location = New System.Drawing.Point(0, 25)
        Me.RibbonPanel10.Name = "RibbonPanel10"
        Me.RibbonPanel10.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel10.Size = New System.Drawing.Size(1024, 99)
        Me.RibbonPanel10.TabIndex = 11
        Me.RibbonPanel10.Visible = False
        '
        'RibbonBar11
        '
        Me.RibbonBar11.AutoOverflowEnabled = True
        Me.RibbonBar11.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar11.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Staff, Me.TRACKRECORD, Me.REGISTRATION, Me.PanliStat, Me.RechargeCommission, Me.ServiceCommission, Me.MsmStat, Me.frmMain})
        Me.RibbonBar11.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar11.Name = "RibbonBar11"
        Me.RibbonBar11.Size = New System.Drawing.Size(698, 96)
        Me.RibbonBar11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar11.TabIndex = 5
        Me.RibbonBar11.Text = "员工管理"
        '
        'RibbonPanel9
        '
        Me.RibbonPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel9.Controls.Add(Me.RibbonBar9)
        Me.RibbonPanel9.Controls.Add(Me.RibbonBar5)
        Me.RibbonPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel9.Location = New System.Drawing.Point(0, 25)
        Me.RibbonPanel9.Name = "RibbonPanel9"
        Me.RibbonPanel9.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel9.Size = New System.Drawing.Size(1024, 99)
        Me.RibbonPanel9.TabIndex = 10
        Me.RibbonPanel9.Visible = False
        '
        'RibbonBar9
        '
        Me.RibbonBar9.AutoOverflowEnabled = True
        Me.RibbonBar9.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar9.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.PruductStat, Me.StorageDetails, Me.ProfitAnalysis, Me.SaleStat})
        Me.RibbonBar9.Location = New System.Drawing.Point(193, 0)
        Me.RibbonBar9.Name = "RibbonBar9"
        Me.RibbonBar9.Size = New System.Drawing.Size(372, 96)
        Me.RibbonBar9.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar9.TabIndex = 3
        Me.RibbonBar9.Text = "商品统计"
        '
        'RibbonBar5
        '
        Me.RibbonBar5.AutoOverflowEnabled = True
        Me.RibbonBar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.PruductSet, Me.ProductStorage})
        Me.RibbonBar5.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar5.Name = "RibbonBar5"
        Me.RibbonBar5.Size = New System.Drawing.Size(190, 96)
        Me.RibbonBar5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar5.TabIndex = 2
        Me.RibbonBar5.Text = "商品设置"
        '
        'RibbonPanel8
        '
        Me.RibbonPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel8.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel8.Location = New System.Drawing.Point(0, 25)
        Me.RibbonPanel8.Name = "RibbonPanel8"
        Me.RibbonPanel8.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel8.Size = New System.Drawing.Size(1024, 99)
        Me.RibbonPanel8.TabIndex = 9
        Me.RibbonPanel8.Visible = False
        '
        'RibbonBar4
        '
        Me.RibbonBar4.AutoOverflowEnabled = True
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ConsumeStat, Me.AddFondsStat, Me.MemberStat, Me.IntegralSearch, Me.MembersToShop, Me.Returns_Records, Me.Referral_Member, Me.ArrearsDetailQuery, Me.Return_Customers, Me.Test_Details})
        Me.RibbonBar4.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Size = New System.Drawing.Size(904, 96)
        Me.RibbonBar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar4.TabIndex = 0
        Me.RibbonBar4.Text = "会员统计"
        '
        'RibbonPanel7
        '
        Me.RibbonPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel7.Controls.Add(Me.RibbonBar10)
        Me.RibbonPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel7.Location = New System.Drawing.Point(0, 25)
        Me.RibbonPanel7.Name = "RibbonPanel7"
        Me.RibbonPanel7.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel7.Size = New System.Drawing.Size(1024, 99)
        Me.RibbonPanel7.TabIndex = 8
        Me.RibbonPanel7.Visible = False
        '
        'RibbonBar10
        '
        Me.RibbonBar10.AutoOverflowEnabled = True
        Me.RibbonBar10.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar10.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.AddMember, Me.HYFunds, Me.Consume, Me.Member, Me.Integral, Me.SkinTest, Me.CRM, Me.MemberReservation})
        Me.RibbonBar10.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar10.Name = "RibbonBar10"
        Me.RibbonBar10.Size = New System.Drawing.Size(709, 96)
        Me.RibbonBar10.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar10.TabIndex = 0
        Me.RibbonBar10.Text = "会员管理"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar8)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 25)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel2.Size = New System.Drawing.Size(1024, 99)
        Me.RibbonPanel2.TabIndex = 6
        Me.RibbonPanel2.Visible = False
        '
        'RibbonBar8
        '
        Me.RibbonBar8.AutoOverflowEnabled = True
        Me.RibbonBar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar8.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MeiLiSheQu, Me.XueXiGuanLi, Me.WangZhiDaQuan, Me.XinWenZiXun, Me.QiuZhiZaoPin, Me.ChanPinChaXun, Me.ZhuanJiaDaYi})
        Me.RibbonBar8.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar8.Name = "RibbonBar8"
        Me.RibbonBar8.Size = New System.Drawing.Size(653, 96)
        Me.RibbonBar8.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar8.TabIndex = 0
        Me.RibbonBar8.Text = "在线资讯"
        '
        'RibbonTabItem1
        '
        Me.RibbonTabItem1.Checked = True
        Me.RibbonTabItem1.ImagePaddingHorizontal = 8
        Me.RibbonTabItem1.Name = "RibbonTabItem1"
        Me.RibbonTabItem1.Panel = Me.RibbonPanel1
        Me.RibbonTabItem1.Text = "系统首页"
        '
        'RibbonTabItem6
        '
        Me.RibbonTabItem6.ImagePaddingHorizontal = 8
        Me.RibbonTabItem6.Name = "RibbonTabItem6"
        Me.RibbonTabItem6.Panel = Me.RibbonPanel7
        Me.RibbonTabItem6.Text = "会员管理"
        '
        'RibbonTabItem7
        '
        Me.RibbonTabItem7.ImagePaddingHorizontal = 8
        Me.RibbonTabItem7.Name = "RibbonTabItem7"
        Me.RibbonTabItem7.Panel = Me.RibbonPanel8
        Me.RibbonTabItem7.Text = "会员统计"
        '
        'RibbonTabItem8
        '
        Me.RibbonTabItem8.ImagePaddingHorizontal = 8
        Me.RibbonTabItem8.Name = "RibbonTabItem8"
        Me.RibbonTabItem8.Panel = Me.RibbonPanel9
        Me.RibbonTabItem8.Text = "商品管理"
        '
        'RibbonTabItem9
        '
        Me.RibbonTabItem9.ImagePaddingHorizontal = 8
        Me.RibbonTabItem9.Name = "RibbonTabItem9"
        Me.RibbonTabItem9.Panel = Me.RibbonPanel10
        Me.RibbonTabItem9.Text = "人事管理"
        '
        'RibbonTabItem2
        '
        Me.RibbonTabItem2.ImagePaddingHorizontal = 8
        Me.RibbonTabItem2.Name = "RibbonTabItem2"
        Me.RibbonTabItem2.Panel = Me.RibbonPanel6
        Me.RibbonTabItem2.Text = "财务管理"
        '
        'RibbonTabItem4
        '
        Me.RibbonTabItem4.ImagePaddingHorizontal = 8
        Me.RibbonTabItem4.Name = "RibbonTabItem4"
        Me.RibbonTabItem4.Panel = Me.RibbonPanel4
        Me.RibbonTabItem4.Text = "常用工具"
        '
        'RibbonTabItem3
        '
        Me.RibbonTabItem3.ImagePaddingHorizontal = 8
        Me.RibbonTabItem3.Name = "RibbonTabItem3"
        Me.RibbonTabItem3.Panel = Me.RibbonPanel3
        Me.RibbonTabItem3.Text = "系统设置"
        '
        '在线咨讯
        '
        Me.在线咨讯.ImagePaddingHorizontal = 8
        Me.在线咨讯.Name = "在线咨讯"
        Me.在线咨讯.Panel = Me.RibbonPanel2
        Me.在线咨讯.Text = "在线咨讯"
        Me.在线咨讯.Visible = False
        '
        'Office2007StartButton1
        '
        Me.Office2007StartButton1.AutoExpandOnClick = True
        Me.Office2007StartButton1.CanCustomize = False
        Me.Office2007StartButton1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.Office2007StartButton1.ImagePaddingHorizontal = 2
        Me.Office2007StartButton1.ImagePaddingVertical = 2
        Me.Office2007StartButton1.Name = "Office2007StartButton1"
        Me.Office2007StartButton1.ShowSubItems = False
        Me.Office2007StartButton1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.Office2007StartButton1.Text = "&File"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.Class = "RibbonFileMenuContainer"
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer4})
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.Class = "RibbonFileMenuTwoColumnContainer"
        Me.ItemContainer2.ItemSpacing = 0
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3, Me.GalleryContainer1})
        '
        'ItemContainer3
        '
        Me.ItemContainer3.BackgroundStyle.Class = "RibbonFileMenuColumnOneContainer"
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.MinimumSize = New System.Drawing.Size(120, 0)
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem7})
        '
        'ButtonItem2
        '
        Me.ButtonItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem2.ImagePaddingHorizontal = 8
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItemsExpandWidth = 24
        Me.ButtonItem2.Text = "&New"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem3.ImagePaddingHorizontal = 8
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.SubItemsExpandWidth = 24
        Me.ButtonItem3.Text = "&Open..."
        '
        'ButtonItem4
        '
        Me.ButtonItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem4.ImagePaddingHorizontal = 8
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.SubItemsExpandWidth = 24
        Me.ButtonItem4.Text = "&Save..."
        '
        'ButtonItem5
        '
        Me.ButtonItem5.BeginGroup = True
        Me.ButtonItem5.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem5.ImagePaddingHorizontal = 8
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.SubItemsExpandWidth = 24
        Me.ButtonItem5.Text = "S&hare..."
        '
        'ButtonItem6
        '
        Me.ButtonItem6.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem6.ImagePaddingHorizontal = 8
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.SubItemsExpandWidth = 24
        Me.ButtonItem6.Text = "&Print..."
        '
        'ButtonItem7
        '
        Me.ButtonItem7.BeginGroup = True
        Me.ButtonItem7.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem7.ImagePaddingHorizontal = 8
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.SubItemsExpandWidth = 24
        Me.ButtonItem7.Text = "&Close"
        '
        'GalleryContainer1
        '
        Me.GalleryContainer1.BackgroundStyle.Class = "RibbonFileMenuColumnTwoContainer"
        Me.GalleryContainer1.EnableGalleryPopup = False
        Me.GalleryContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainer1.MinimumSize = New System.Drawing.Size(180, 240)
        Me.GalleryContainer1.MultiLine = False
        Me.GalleryContainer1.Name = "GalleryContainer1"
        Me.GalleryContainer1.PopupUsesStandardScrollbars = False
        Me.GalleryContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.labelItem8, Me.ButtonItem8, Me.ButtonItem9, Me.ButtonItem10, Me.ButtonItem11})
        '
        'labelItem8
        '
        Me.labelItem8.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.labelItem8.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.labelItem8.CanCustomize = False
        Me.labelItem8.Name = "labelItem8"
        Me.labelItem8.PaddingBottom = 2
        Me.labelItem8.PaddingTop = 2
        Me.labelItem8.Stretch = True
        Me.labelItem8.Text = "Recent Documents"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.ImagePaddingHorizontal = 8
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "&1. Short News 5-7.rtf"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.ImagePaddingHorizontal = 8
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "&2. Prospect Email.rtf"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.ImagePaddingHorizontal = 8
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "&3. Customer Email.rtf"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.ImagePaddingHorizontal = 8
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "&4. example.rtf"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.BackgroundStyle.Class = "RibbonFileMenuBottomContainer"
        Me.ItemContainer4.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem12, Me.ButtonItem13})
        '
        'ButtonItem12
        '
        Me.ButtonItem12.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem12.ImagePaddingHorizontal = 8
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.SubItemsExpandWidth = 24
        Me.ButtonItem12.Text = "Opt&ions"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem13.ImagePaddingHorizontal = 8
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.SubItemsExpandWidth = 24
        Me.ButtonItem13.Text = "E&xit"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.ImagePaddingHorizontal = 8
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "ButtonItem1"
        '
        'MainPanel
        '
        Me.MainPanel.AutoScroll = True
        Me.MainPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 126)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1024, 387)
        Me.MainPanel.TabIndex = 6
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 3000
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.shouye_1)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 513)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1024, 22)
        Me.Panel1.TabIndex = 7
        '
        'shouye_1
        '
        Me.shouye_1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.shouye_1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.shouye_1.ForeColor = System.Drawing.Color.Red
        Me.shouye_1.Location = New System.Drawing.Point(928, 3)
        Me.shouye_1.Name = "shouye_1"
        Me.shouye_1.Size = New System.Drawing.Size(65, 16)
        Me.shouye_1.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.shouye_1.TabIndex = 2
        Me.shouye_1.Text = "单击进入"
        '
        'LabelX1
        '
        Me.LabelX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelX1.Location = New System.Drawing.Point(796, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(128, 14)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "<b>提示：切换到流程界面</b>"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(38, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(615, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "新建会员：F1  会员充值：F2  会员消费：F3  会员管理：F4  消费记录查询：F5  充值记录查询：F6  "
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 2400000
        '
        'Timer_USBKey
        '
        Me.Timer_USBKey.Interval = 5000
        '
        'Timer_USBKeyReg
        '
        Me.Timer_USBKeyReg.Interval = 60000
        '
        'Timer_TanChuang
        '
        Me.Timer_TanChuang.Enabled = True
        Me.Timer_TanChuang.Interval = 1000
        '
        'HomePage
        '
        Me.HomePage.FontBold = True
        Me.HomePage.Image = My.Resources.Resources.系统首页
        Me.HomePage.ImagePaddingHorizontal = 8
        Me.HomePage.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.HomePage.Name = "HomePage"
        Me.HomePage.SubItemsExpandWidth = 14
        Me.HomePage.Text = "系统首页"
        '
        'Relief
        '
        Me.Relief.FontBold = True
        Me.Relief.Image = My.Resources.Resources.换班
        Me.Relief.ImagePaddingHorizontal = 8
        Me.Relief.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Relief.Name = "Relief"
        Me.Relief.SubItemsExpandWidth = 14
        Me.Relief.Text = "换班"
        '
        'ExitSystem
        '
        Me.ExitSystem.FontBold = True
        Me.ExitSystem.Image = My.Resources.Resources.退出
        Me.ExitSystem.ImagePaddingHorizontal = 8
        Me.ExitSystem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ExitSystem.Name = "ExitSystem"
        Me.ExitSystem.SubItemsExpandWidth = 14
        Me.ExitSystem.Text = "退出"
        '
        'TANCHUANG
        '
        Me.TANCHUANG.FontBold = True
        Me.TANCHUANG.Image = My.Resources.Resources.迷你版80x50
        Me.TANCHUANG.ImagePaddingHorizontal = 8
        Me.TANCHUANG.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TANCHUANG.Name = "TANCHUANG"
        Me.TANCHUANG.SubItemsExpandWidth = 14
        Me.TANCHUANG.Tag = "class"
        Me.TANCHUANG.Text = "弹窗提醒"
        '
        'SysHelp
        '
        Me.SysHelp.FontBold = True
        Me.SysHelp.Image = My.Resources.Resources.使用帮助
        Me.SysHelp.ImagePaddingHorizontal = 8
        Me.SysHelp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.SysHelp.Name = "SysHelp"
        Me.SysHelp.SubItemsExpandWidth = 14
        Me.SysHelp.Text = "使用帮助"
        '
        'OfficialSite
        '
        Me.OfficialSite.FontBold = True
        Me.OfficialSite.Image = My.Resources.Resources.官方网站
        Me.OfficialSite.ImagePaddingHorizontal = 8
        Me.OfficialSite.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.OfficialSite.Name = "OfficialSite"
        Me.OfficialSite.SubItemsExpandWidth = 14
        Me.OfficialSite.Text = "官方网站"
        '
        'SystemHome
        '
        Me.SystemHome.FontBold = True
        Me.SystemHome.Image = My.Resources.Resources.页面切换
        Me.SystemHome.ImagePaddingHorizontal = 8
        Me.SystemHome.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.SystemHome.Name = "SystemHome"
        Me.SystemHome.SubItemsExpandWidth = 14
        Me.SystemHome.Text = "切换流程界面"
        '
        'AddMember1
        '
        Me.AddMember1.FontBold = True
        Me.AddMember1.Image = My.Resources.Resources.会员建档80x50
        Me.AddMember1.ImagePaddingHorizontal = 8
        Me.AddMember1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.AddMember1.Name = "AddMember1"
        Me.AddMember1.SubItemsExpandWidth = 14
        Me.AddMember1.Text = "会员建档"
        '
        'HYFunds1
        '
        Me.HYFunds1.Image = My.Resources.Resources.会员充值_新_
        Me.HYFunds1.ImagePaddingHorizontal = 8
        Me.HYFunds1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.HYFunds1.Name = "HYFunds1"
        Me.HYFunds1.SubItemsExpandWidth = 14
        Me.HYFunds1.Text = "<b>会员充值</b>"
        '
        'Consume1
        '
        Me.Consume1.FontBold = True
        Me.Consume1.Image = My.Resources.Resources.会员消费2
        Me.Consume1.ImagePaddingHorizontal = 8
        Me.Consume1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Consume1.Name = "Consume1"
        Me.Consume1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem23})
        Me.Consume1.SubItemsExpandWidth = 14
        Me.Consume1.Text = "会员消费"
        '
        'ButtonItem23
        '
        Me.ButtonItem23.ImagePaddingHorizontal = 8
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.Text = "ButtonItem14"
        '
        'SkinTest1
        '
        Me.SkinTest1.Image = My.Resources.Resources.皮肤测试1
        Me.SkinTest1.ImagePaddingHorizontal = 8
        Me.SkinTest1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.SkinTest1.Name = "SkinTest1"
        Me.SkinTest1.SubItemsExpandWidth = 14
        Me.SkinTest1.Text = "<b>皮肤测试</b>"
        '
        'MSM1
        '
        Me.MSM1.FontBold = True
        Me.MSM1.Image = My.Resources.Resources.群发手机短信80x50
        Me.MSM1.ImagePaddingHorizontal = 8
        Me.MSM1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MSM1.Name = "MSM1"
        Me.MSM1.SubItemsExpandWidth = 14
        Me.MSM1.Text = "群发手机短信"
        '
        'Birthday
        '
        Me.Birthday.FontBold = True
        Me.Birthday.Image = My.Resources.Resources.会员生日提醒80x50
        Me.Birthday.ImagePaddingHorizontal = 8
        Me.Birthday.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Birthday.Name = "Birthday"
        Me.Birthday.SubItemsExpandWidth = 14
        Me.Birthday.Text = "会员生日提醒"
        '
        'CEvent
        '
        Me.CEvent.FontBold = True
        Me.CEvent.Image = My.Resources.Resources.时间提醒
        Me.CEvent.ImagePaddingHorizontal = 8
        Me.CEvent.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CEvent.Name = "CEvent"
        Me.CEvent.SubItemsExpandWidth = 14
        Me.CEvent.Text = "事件提醒"
        '
        'telshow
        '
        Me.telshow.Image = My.Resources.Resources.来电记录80x50
        Me.telshow.ImagePaddingHorizontal = 8
        Me.telshow.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.telshow.Name = "telshow"
        Me.telshow.SubItemsExpandWidth = 14
        Me.telshow.Text = "<b>来电记录</b>"
        '
        'MSM
        '
        Me.MSM.FontBold = True
        Me.MSM.Image = My.Resources.Resources.群发手机短信
        Me.MSM.ImagePaddingHorizontal = 8
        Me.MSM.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MSM.Name = "MSM"
        Me.MSM.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TextBoxItem1})
        Me.MSM.SubItemsExpandWidth = 14
        Me.MSM.Text = "群发手机短信"
        '
        'TextBoxItem1
        '
        Me.TextBoxItem1.Caption = "TextBoxItem1"
        Me.TextBoxItem1.Name = "TextBoxItem1"
        Me.TextBoxItem1.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'FanYi
        '
        Me.FanYi.FontBold = True
        Me.FanYi.Image = My.Resources.Resources.翻译
        Me.FanYi.ImagePaddingHorizontal = 8
        Me.FanYi.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.FanYi.Name = "FanYi"
        Me.FanYi.SubItemsExpandWidth = 14
        Me.FanYi.Text = "翻译"
        '
        'Calendar
        '
        Me.Calendar.FontBold = True
        Me.Calendar.Image = My.Resources.Resources.万年历80x501
        Me.Calendar.ImagePaddingHorizontal = 8
        Me.Calendar.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Calendar.Name = "Calendar"
        Me.Calendar.SubItemsExpandWidth = 14
        Me.Calendar.Text = "万年历"
        '
        'Calc
        '
        Me.Calc.FontBold = True
        Me.Calc.Image = My.Resources.Resources.计算器1
        Me.Calc.ImagePaddingHorizontal = 8
        Me.Calc.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Calc.Name = "Calc"
        Me.Calc.SubItemsExpandWidth = 14
        Me.Calc.Tag = "class"
        Me.Calc.Text = "计算器"
        '
        'CNotepad
        '
        Me.CNotepad.FontBold = True
        Me.CNotepad.Image = My.Resources.Resources.记事本1
        Me.CNotepad.ImagePaddingHorizontal = 8
        Me.CNotepad.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CNotepad.Name = "CNotepad"
        Me.CNotepad.SubItemsExpandWidth = 14
        Me.CNotepad.Tag = "class"
        Me.CNotepad.Text = "记事本"
        '
        'AddMember
        '
        Me.AddMember.FontBold = True
        Me.AddMember.Image = My.Resources.Resources.会员建档80x501
        Me.AddMember.ImagePaddingHorizontal = 8
        Me.AddMember.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.AddMember.Name = "AddMember"
        Me.AddMember.SubItemsExpandWidth = 14
        Me.AddMember.Text = "会员建档"
        '
        'HYFunds
        '
        Me.HYFunds.Image = My.Resources.Resources.会员充值_新_
        Me.HYFunds.ImagePaddingHorizontal = 8
        Me.HYFunds.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.HYFunds.Name = "HYFunds"
        Me.HYFunds.SubItemsExpandWidth = 14
        Me.HYFunds.Text = "<b>会员充值</b>"
        '
        'Consume
        '
        Me.Consume.FontBold = True
        Me.Consume.Image = My.Resources.Resources.会员消费3
        Me.Consume.ImagePaddingHorizontal = 8
        Me.Consume.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Consume.Name = "Consume"
        Me.Consume.SubItemsExpandWidth = 14
        Me.Consume.Text = "会员消费"
        '
        'Member
        '
        Me.Member.FontBold = True
        Me.Member.Image = My.Resources.Resources.会员管理3
        Me.Member.ImagePaddingHorizontal = 8
        Me.Member.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Member.Name = "Member"
        Me.Member.SubItemsExpandWidth = 14
        Me.Member.Text = "会员管理"
        '
        'Integral
        '
        Me.Integral.FontBold = True
        Me.Integral.Image = My.Resources.Resources.积分兑换80x50
        Me.Integral.ImagePaddingHorizontal = 8
        Me.Integral.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Integral.Name = "Integral"
        Me.Integral.SubItemsExpandWidth = 14
        Me.Integral.Text = "积分兑换"
        '
        'SkinTest
        '
        Me.SkinTest.Image = My.Resources.Resources.皮肤测试
        Me.SkinTest.ImagePaddingHorizontal = 8
        Me.SkinTest.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.SkinTest.Name = "SkinTest"
        Me.SkinTest.SubItemsExpandWidth = 14
        Me.SkinTest.Text = "<b>皮肤测试</b>"
        '
        'CRM
        '
        Me.CRM.Image = My.Resources.Resources.客户回访2
        Me.CRM.ImagePaddingHorizontal = 8
        Me.CRM.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CRM.Name = "CRM"
        Me.CRM.SubItemsExpandWidth = 14
        Me.CRM.Text = "<b>客户回访</b>"
        '
        'MemberReservation
        '
        Me.MemberReservation.Image = My.Resources.Resources.预约管理80x50
        Me.MemberReservation.ImagePaddingHorizontal = 8
        Me.MemberReservation.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MemberReservation.Name = "MemberReservation"
        Me.MemberReservation.SubItemsExpandWidth = 14
        Me.MemberReservation.Text = "<b>预约管理</b>"
        '
        'ConsumeStat
        '
        Me.ConsumeStat.FontBold = True
        Me.ConsumeStat.Image = My.Resources.Resources.会员消费查询80x50
        Me.ConsumeStat.ImagePaddingHorizontal = 8
        Me.ConsumeStat.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ConsumeStat.Name = "ConsumeStat"
        Me.ConsumeStat.SubItemsExpandWidth = 14
        Me.ConsumeStat.Text = "会员消费查询"
        '
        'AddFondsStat
        '
        Me.AddFondsStat.FontBold = True
        Me.AddFondsStat.Image = My.Resources.Resources.会员充值统计80x50
        Me.AddFondsStat.ImagePaddingHorizontal = 8
        Me.AddFondsStat.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.AddFondsStat.Name = "AddFondsStat"
        Me.AddFondsStat.SubItemsExpandWidth = 14
        Me.AddFondsStat.Text = "会员充值统计"
        '
        'MemberStat
        '
        Me.MemberStat.FontBold = True
        Me.MemberStat.Image = My.Resources.Resources.会员情况统计80x50
        Me.MemberStat.ImagePaddingHorizontal = 8
        Me.MemberStat.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MemberStat.Name = "MemberStat"
        Me.MemberStat.SubItemsExpandWidth = 14
        Me.MemberStat.Text = "会员档案统计"
        '
        'IntegralSearch
        '
        Me.IntegralSearch.FontBold = True
        Me.IntegralSearch.Image = My.Resources.Resources.积分兑换查询80x50
        Me.IntegralSearch.ImagePaddingHorizontal = 8
        Me.IntegralSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.IntegralSearch.Name = "IntegralSearch"
        Me.IntegralSearch.SubItemsExpandWidth = 14
        Me.IntegralSearch.Text = "积分兑换查询"
        '
        'MembersToShop
        '
        Me.MembersToShop.Image = My.Resources.Resources.会员到店率
        Me.MembersToShop.ImagePaddingHorizontal = 8
        Me.MembersToShop.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MembersToShop.Name = "MembersToShop"
        Me.MembersToShop.SubItemsExpandWidth = 14
        Me.MembersToShop.Text = "<b>会员到店率</b>"
        '
        'Returns_Records
        '
        Me.Returns_Records.Image = My.Resources.Resources.退换货
        Me.Returns_Records.ImagePaddingHorizontal = 8
        Me.Returns_Records.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Returns_Records.Name = "Returns_Records"
        Me.Returns_Records.SubItemsExpandWidth = 14
        Me.Returns_Records.Text = "<b>会员退换记录</b>"
        '
        'Referral_Member
        '
        Me.Referral_Member.Image = My.Resources.Resources.积分转介绍
        Me.Referral_Member.ImagePaddingHorizontal = 8
        Me.Referral_Member.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Referral_Member.Name = "Referral_Member"
        Me.Referral_Member.SubItemsExpandWidth = 14
        Me.Referral_Member.Text = "<b>积分转介绍</b>"
        '
        'ArrearsDetailQuery
        '
        Me.ArrearsDetailQuery.Image = My.Resources.Resources.欠款明细
        Me.ArrearsDetailQuery.ImagePaddingHorizontal = 8
        Me.ArrearsDetailQuery.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ArrearsDetailQuery.Name = "ArrearsDetailQuery"
        Me.ArrearsDetailQuery.SubItemsExpandWidth = 14
        Me.ArrearsDetailQuery.Text = "<b>欠款支付明细</b>"
        '
        'Return_Customers
        '
        Me.Return_Customers.Image = My.Resources.Resources.服务充值明细
        Me.Return_Customers.ImagePaddingHorizontal = 8
        Me.Return_Customers.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Return_Customers.Name = "Return_Customers"
        Me.Return_Customers.SubItemsExpandWidth = 14
        Me.Return_Customers.Text = "<b>客户回访明细</b>"
        '
        'Test_Details
        '
        Me.Test_Details.Image = My.Resources.Resources.客户测试明细
        Me.Test_Details.ImagePaddingHorizontal = 8
        Me.Test_Details.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Test_Details.Name = "Test_Details"
        Me.Test_Details.SubItemsExpandWidth = 14
        Me.Test_Details.Text = "<b>皮肤测试明细</b>"
        '
        'BaseSet
        '
        Me.BaseSet.FontBold = True
        Me.BaseSet.Image = My.Resources.Resources.基本设置80x50
        Me.BaseSet.ImagePaddingHorizontal = 8
        Me.BaseSet.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BaseSet.Name = "BaseSet"
        Me.BaseSet.SubItemsExpandWidth = 14
        Me.BaseSet.Text = "基本设置"
        '
        'CaoZuoYuanSet
        '
        Me.CaoZuoYuanSet.FontBold = True
        Me.CaoZuoYuanSet.Image = My.Resources.Resources.操作员设置80x50
        Me.CaoZuoYuanSet.ImagePaddingHorizontal = 8
        Me.CaoZuoYuanSet.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CaoZuoYuanSet.Name = "CaoZuoYuanSet"
        Me.CaoZuoYuanSet.SubItemsExpandWidth = 14
        Me.CaoZuoYuanSet.Text = "操作员设置"
        '
        'MemberTypeSet
        '
        Me.MemberTypeSet.FontBold = True
        Me.MemberTypeSet.Image = My.Resources.Resources.会员分类设置1
        Me.MemberTypeSet.ImagePaddingHorizontal = 8
        Me.MemberTypeSet.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MemberTypeSet.Name = "MemberTypeSet"
        Me.MemberTypeSet.SubItemsExpandWidth = 14
        Me.MemberTypeSet.Text = "会员分类设置"
        '
        'Employees_Classified
        '
        Me.Employees_Classified.Image = My.Resources.Resources.员工职称设置80x50副本
        Me.Employees_Classified.ImagePaddingHorizontal = 8
        Me.Employees_Classified.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Employees_Classified.Name = "Employees_Classified"
        Me.Employees_Classified.SubItemsExpandWidth = 14
        Me.Employees_Classified.Text = "<b>员工积称设置</b>"
        '
        'CommissionSetUp
        '
        Me.CommissionSetUp.Image = My.Resources.Resources.提成设置
        Me.CommissionSetUp.ImagePaddingHorizontal = 8
        Me.CommissionSetUp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CommissionSetUp.Name = "CommissionSetUp"
        Me.CommissionSetUp.SubItemsExpandWidth = 14
        Me.CommissionSetUp.Text = "<b>员工提成设置</b>"
        '
        'Stage_Commission
        '
        Me.Stage_Commission.Image = My.Resources.Resources.分阶段设置80x50
        Me.Stage_Commission.ImagePaddingHorizontal = 8
        Me.Stage_Commission.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Stage_Commission.Name = "Stage_Commission"
        Me.Stage_Commission.SubItemsExpandWidth = 14
        Me.Stage_Commission.Text = "<b>分阶段设置</b>"
        '
        'TestSetup
        '
        Me.TestSetup.Image = My.Resources.Resources.皮肤设置
        Me.TestSetup.ImagePaddingHorizontal = 8
        Me.TestSetup.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TestSetup.Name = "TestSetup"
        Me.TestSetup.SubItemsExpandWidth = 14
        Me.TestSetup.Text = "<b>皮肤测试设置</b>"
        '
        'DataBackSet
        '
        Me.DataBackSet.FontBold = True
        Me.DataBackSet.Image = My.Resources.Resources.备份80x50
        Me.DataBackSet.ImagePaddingHorizontal = 8
        Me.DataBackSet.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.DataBackSet.Name = "DataBackSet"
        Me.DataBackSet.SubItemsExpandWidth = 14
        Me.DataBackSet.Text = "数据备份/还原"
        '
        'DataClear
        '
        Me.DataClear.FontBold = True
        Me.DataClear.Image = My.Resources.Resources.数据清理80x50
        Me.DataClear.ImagePaddingHorizontal = 8
        Me.DataClear.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.DataClear.Name = "DataClear"
        Me.DataClear.SubItemsExpandWidth = 14
        Me.DataClear.Text = "数据清理"
        '
        'MsmSet
        '
        Me.MsmSet.FontBold = True
        Me.MsmSet.Image = My.Resources.Resources.短信设置80x50
        Me.MsmSet.ImagePaddingHorizontal = 8
        Me.MsmSet.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MsmSet.Name = "MsmSet"
        Me.MsmSet.SubItemsExpandWidth = 14
        Me.MsmSet.Text = "短信设置"
        '
        'ConsumeStat1
        '
        Me.ConsumeStat1.FontBold = True
        Me.ConsumeStat1.Image = My.Resources.Resources.会员消费查询80x50
        Me.ConsumeStat1.ImagePaddingHorizontal = 8
        Me.ConsumeStat1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ConsumeStat1.Name = "ConsumeStat1"
        Me.ConsumeStat1.SubItemsExpandWidth = 14
        Me.ConsumeStat1.Text = "会员消费查询"
        '
        'AddFondsStat1
        '
        Me.AddFondsStat1.FontBold = True
        Me.AddFondsStat1.Image = My.Resources.Resources.会员充值统计80x50
        Me.AddFondsStat1.ImagePaddingHorizontal = 8
        Me.AddFondsStat1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.AddFondsStat1.Name = "AddFondsStat1"
        Me.AddFondsStat1.SubItemsExpandWidth = 14
        Me.AddFondsStat1.Text = "会员充值统计"
        '
        'MemberStat1
        '
        Me.MemberStat1.FontBold = True
        Me.MemberStat1.Image = My.Resources.Resources.会员情况统计80x50
        Me.MemberStat1.ImagePaddingHorizontal = 8
        Me.MemberStat1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MemberStat1.Name = "MemberStat1"
        Me.MemberStat1.SubItemsExpandWidth = 14
        Me.MemberStat1.Text = "会员档案统计"
        '
        'MembersToShop1
        '
        Me.MembersToShop1.Image = My.Resources.Resources.会员到店率
        Me.MembersToShop1.ImagePaddingHorizontal = 8
        Me.MembersToShop1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MembersToShop1.Name = "MembersToShop1"
        Me.MembersToShop1.SubItemsExpandWidth = 14
        Me.MembersToShop1.Text = "<b>会员到店率</b>"
        '
        'IntegralSearch1
        '
        Me.IntegralSearch1.FontBold = True
        Me.IntegralSearch1.Image = My.Resources.Resources.积分兑换查询80x50
        Me.IntegralSearch1.ImagePaddingHorizontal = 8
        Me.IntegralSearch1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.IntegralSearch1.Name = "IntegralSearch1"
        Me.IntegralSearch1.SubItemsExpandWidth = 14
        Me.IntegralSearch1.Text = "积分兑换查询"
        '
        'TRACKRECORD1
        '
        Me.TRACKRECORD1.Image = My.Resources.Resources.员工销售提成
        Me.TRACKRECORD1.ImagePaddingHorizontal = 8
        Me.TRACKRECORD1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TRACKRECORD1.Name = "TRACKRECORD1"
        Me.TRACKRECORD1.SubItemsExpandWidth = 14
        Me.TRACKRECORD1.Text = "<b>员工提成业绩</b>"
        '
        'ServiceCommission1
        '
        Me.ServiceCommission1.Image = My.Resources.Resources.员工服务提成
        Me.ServiceCommission1.ImagePaddingHorizontal = 8
        Me.ServiceCommission1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ServiceCommission1.Name = "ServiceCommission1"
        Me.ServiceCommission1.SubItemsExpandWidth = 14
        Me.ServiceCommission1.Text = "<b>服务提成明细</b>"
        '
        'RechargeCommission1
        '
        Me.RechargeCommission1.Image = My.Resources.Resources.客户统计
        Me.RechargeCommission1.ImagePaddingHorizontal = 8
        Me.RechargeCommission1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.RechargeCommission1.Name = "RechargeCommission1"
        Me.RechargeCommission1.SubItemsExpandWidth = 14
        Me.RechargeCommission1.Text = "<b>充值提成明细</b>"
        '
        'PruductStat1
        '
        Me.PruductStat1.FontBold = True
        Me.PruductStat1.Image = My.Resources.Resources.商品统计1
        Me.PruductStat1.ImagePaddingHorizontal = 8
        Me.PruductStat1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.PruductStat1.Name = "PruductStat1"
        Me.PruductStat1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ColorPickerDropDown1})
        Me.PruductStat1.SubItemsExpandWidth = 14
        Me.PruductStat1.Text = "商品统计"
        '
        'ColorPickerDropDown1
        '
        Me.ColorPickerDropDown1.ImagePaddingHorizontal = 8
        Me.ColorPickerDropDown1.Name = "ColorPickerDropDown1"
        Me.ColorPickerDropDown1.Text = "ColorPickerDropDown1"
        '
        'ProfitAnalysis1
        '
        Me.ProfitAnalysis1.Image = My.Resources.Resources.利润分析
        Me.ProfitAnalysis1.ImagePaddingHorizontal = 8
        Me.ProfitAnalysis1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ProfitAnalysis1.Name = "ProfitAnalysis1"
        Me.ProfitAnalysis1.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ProfitAnalysis1.SubItemsExpandWidth = 14
        Me.ProfitAnalysis1.Text = "<b>商品利润分析</b>"
        '
        'StorageDetails1
        '
        Me.StorageDetails1.Image = My.Resources.Resources.产品入库明细1
        Me.StorageDetails1.ImagePaddingHorizontal = 8
        Me.StorageDetails1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.StorageDetails1.Name = "StorageDetails1"
        Me.StorageDetails1.SubItemsExpandWidth = 14
        Me.StorageDetails1.Text = "<b>产品入库明细</b>"
        '
        'Staff
        '
        Me.Staff.Image = My.Resources.Resources.人事管理
        Me.Staff.ImagePaddingHorizontal = 8
        Me.Staff.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Staff.Name = "Staff"
        Me.Staff.SubItemsExpandWidth = 14
        Me.Staff.Text = "<b>员工建档</b>"
        '
        'TRACKRECORD
        '
        Me.TRACKRECORD.Image = My.Resources.Resources.员工销售提成
        Me.TRACKRECORD.ImagePaddingHorizontal = 8
        Me.TRACKRECORD.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TRACKRECORD.Name = "TRACKRECORD"
        Me.TRACKRECORD.SubItemsExpandWidth = 14
        Me.TRACKRECORD.Text = "<b>员工提成业绩</b>"
        '
        'REGISTRATION
        '
        Me.REGISTRATION.Image = My.Resources.Resources.员工资料录入
        Me.REGISTRATION.ImagePaddingHorizontal = 8
        Me.REGISTRATION.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.REGISTRATION.Name = "REGISTRATION"
        Me.REGISTRATION.SubItemsExpandWidth = 14
        Me.REGISTRATION.Text = "<b>员工工资登记</b>"
        '
        'PanliStat
        '
        Me.PanliStat.Image = My.Resources.Resources.员工销售统计
        Me.PanliStat.ImagePaddingHorizontal = 8
        Me.PanliStat.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.PanliStat.Name = "PanliStat"
        Me.PanliStat.SubItemsExpandWidth = 14
        Me.PanliStat.Text = "<b>员工销售统计</b>"
        '
        'RechargeCommission
        '
        Me.RechargeCommission.Image = My.Resources.Resources.客户统计
        Me.RechargeCommission.ImagePaddingHorizontal = 8
        Me.RechargeCommission.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.RechargeCommission.Name = "RechargeCommission"
        Me.RechargeCommission.SubItemsExpandWidth = 14
        Me.RechargeCommission.Text = "<b>充值提成明细</b>"
        '
        'ServiceCommission
        '
        Me.ServiceCommission.Image = My.Resources.Resources.员工服务提成
        Me.ServiceCommission.ImagePaddingHorizontal = 8
        Me.ServiceCommission.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ServiceCommission.Name = "ServiceCommission"
        Me.ServiceCommission.SubItemsExpandWidth = 14
        Me.ServiceCommission.Text = "<b>服务提成明细</b>"
        '
        'MsmStat
        '
        Me.MsmStat.FontBold = True
        Me.MsmStat.Image = My.Resources.Resources.短信统计80x50
        Me.MsmStat.ImagePaddingHorizontal = 8
        Me.MsmStat.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MsmStat.Name = "MsmStat"
        Me.MsmStat.SubItemsExpandWidth = 14
        Me.MsmStat.Text = "短信统计"
        '
        'frmMain
        '
        Me.frmMain.Image = My.Resources.Resources.考勤管理2
        Me.frmMain.ImagePaddingHorizontal = 8
        Me.frmMain.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.frmMain.Name = "frmMain"
        Me.frmMain.SubItemsExpandWidth = 14
        Me.frmMain.Text = "<b>考勤管理</b>"
        '
        'PruductStat
        '
        Me.PruductStat.FontBold = True
        Me.PruductStat.Image = My.Resources.Resources.商品统计1
        Me.PruductStat.ImagePaddingHorizontal = 8
        Me.PruductStat.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.PruductStat.Name = "PruductStat"
        Me.PruductStat.SubItemsExpandWidth = 14
        Me.PruductStat.Text = "商品统计"
        '
        'StorageDetails
        '
        Me.StorageDetails.Image = My.Resources.Resources.产品入库明细1
        Me.StorageDetails.ImagePaddingHorizontal = 8
        Me.StorageDetails.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.StorageDetails.Name = "StorageDetails"
        Me.StorageDetails.SubItemsExpandWidth = 14
        Me.StorageDetails.Text = "<b>商品入库明细</b>"
        '
        'ProfitAnalysis
        '
        Me.ProfitAnalysis.Image = My.Resources.Resources.利润分析
        Me.ProfitAnalysis.ImagePaddingHorizontal = 8
        Me.ProfitAnalysis.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ProfitAnalysis.Name = "ProfitAnalysis"
        Me.ProfitAnalysis.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ProfitAnalysis.SubItemsExpandWidth = 14
        Me.ProfitAnalysis.Text = "<b>商品利润分析</b>"
        '
        'SaleStat
        '
        Me.SaleStat.FontBold = True
        Me.SaleStat.Image = My.Resources.Resources.销售汇总80x50
        Me.SaleStat.ImagePaddingHorizontal = 8
        Me.SaleStat.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.SaleStat.Name = "SaleStat"
        Me.SaleStat.SubItemsExpandWidth = 14
        Me.SaleStat.Text = "销售汇总"
        '
        'PruductSet
        '
        Me.PruductSet.FontBold = True
        Me.PruductSet.Image = My.Resources.Resources.商品设置80x50
        Me.PruductSet.ImagePaddingHorizontal = 8
        Me.PruductSet.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.PruductSet.Name = "PruductSet"
        Me.PruductSet.SubItemsExpandWidth = 14
        Me.PruductSet.Text = "商品设置"
        '
        'ProductStorage
        '
        Me.ProductStorage.Image = My.Resources.Resources.产品入库
        Me.ProductStorage.ImagePaddingHorizontal = 8
        Me.ProductStorage.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ProductStorage.Name = "ProductStorage"
        Me.ProductStorage.SubItemsExpandWidth = 14
        Me.ProductStorage.Text = "<b>商品入库</b>"
        '
        'MeiLiSheQu
        '
        Me.MeiLiSheQu.FontBold = True
        Me.MeiLiSheQu.Image = My.Resources.Resources.美丽社区2
        Me.MeiLiSheQu.ImagePaddingHorizontal = 8
        Me.MeiLiSheQu.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.MeiLiSheQu.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.MeiLiSheQu.Name = "MeiLiSheQu"
        Me.MeiLiSheQu.SubItemsExpandWidth = 14
        Me.MeiLiSheQu.Text = "美丽社区"
        '
        'XueXiGuanLi
        '
        Me.XueXiGuanLi.FontBold = True
        Me.XueXiGuanLi.Image = My.Resources.Resources.管理学习1
        Me.XueXiGuanLi.ImagePaddingHorizontal = 8
        Me.XueXiGuanLi.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.XueXiGuanLi.Name = "XueXiGuanLi"
        Me.XueXiGuanLi.SubItemsExpandWidth = 14
        Me.XueXiGuanLi.Text = "管理学习"
        '
        'WangZhiDaQuan
        '
        Me.WangZhiDaQuan.FontBold = True
        Me.WangZhiDaQuan.Image = My.Resources.Resources.网址大全1
        Me.WangZhiDaQuan.ImagePaddingHorizontal = 8
        Me.WangZhiDaQuan.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.WangZhiDaQuan.Name = "WangZhiDaQuan"
        Me.WangZhiDaQuan.SubItemsExpandWidth = 14
        Me.WangZhiDaQuan.Text = "网址大全"
        '
        'XinWenZiXun
        '
        Me.XinWenZiXun.FontBold = True
        Me.XinWenZiXun.Image = My.Resources.Resources.新闻资讯1
        Me.XinWenZiXun.ImagePaddingHorizontal = 8
        Me.XinWenZiXun.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.XinWenZiXun.Name = "XinWenZiXun"
        Me.XinWenZiXun.SubItemsExpandWidth = 14
        Me.XinWenZiXun.Text = "新闻资讯"
        '
        'QiuZhiZaoPin
        '
        Me.QiuZhiZaoPin.FontBold = True
        Me.QiuZhiZaoPin.Image = My.Resources.Resources.求职招聘1
        Me.QiuZhiZaoPin.ImagePaddingHorizontal = 8
        Me.QiuZhiZaoPin.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.QiuZhiZaoPin.Name = "QiuZhiZaoPin"
        Me.QiuZhiZaoPin.SubItemsExpandWidth = 14
        Me.QiuZhiZaoPin.Text = "招聘发布"
        '
        'ChanPinChaXun
        '
        Me.ChanPinChaXun.FontBold = True
        Me.ChanPinChaXun.Image = My.Resources.Resources.产品查询1
        Me.ChanPinChaXun.ImagePaddingHorizontal = 8
        Me.ChanPinChaXun.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ChanPinChaXun.Name = "ChanPinChaXun"
        Me.ChanPinChaXun.SubItemsExpandWidth = 14
        Me.ChanPinChaXun.Text = "产品查询"
        '
        'ZhuanJiaDaYi
        '
        Me.ZhuanJiaDaYi.FontBold = True
        Me.ZhuanJiaDaYi.Image = My.Resources.Resources.专家答疑1
        Me.ZhuanJiaDaYi.ImagePaddingHorizontal = 8
        Me.ZhuanJiaDaYi.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ZhuanJiaDaYi.Name = "ZhuanJiaDaYi"
        Me.ZhuanJiaDaYi.SubItemsExpandWidth = 14
        Me.ZhuanJiaDaYi.Text = "专家答疑"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 535)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.Text = "美酷美容美发管理系统 V 1.00-黄金版"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.RibbonControl1.ResumeLayout(False)
        Me.RibbonControl1.PerformLayout()
        Me.RibbonPanel1.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        Me.RibbonPanel4.ResumeLayout(False)
        Me.RibbonPanel6.ResumeLayout(False)
        Me.RibbonPanel10.ResumeLayout(False)
        Me.RibbonPanel9.ResumeLayout(False)
        Me.RibbonPanel8.ResumeLayout(False)
        Me.RibbonPanel7.ResumeLayout(False)
        Me.RibbonPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
