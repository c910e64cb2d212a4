<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CaoZuoYuanSet
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.components = New System.ComponentModel.Container
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ADMIN_ID = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ADMIN_PASSWORD = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.RADMIN_PASSWORD = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label5 = New System.Windows.Forms.Label
        Me.AddMember = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.AddFunds = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Consume = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Member = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Integral = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.AddFondsStat = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.IntegralSearch = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ConsumeStat = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.MemberStat = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.SaleStat = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PanliStat = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PruductStat = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.MsmStat = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.BaseSet = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CaoZuoYuanSet1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PruductSet = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.MemberTypeSet = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PanliSet = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.DataBackSet = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.DataClear = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.MsmSet = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.UpdateSystem = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Birthday = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CEvent = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.MSM = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.ADMIN_ID1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.tishi = New System.Windows.Forms.Label
        Me.frmMain = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Employees_Classified = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.HYFunds = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Return_Customers = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Stage_Commission = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CommissionSetUp = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Test_Details = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TestSetup = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.SkinTest = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CRM = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Referral_Member = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ArrearsDetailQuery = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Returns_Records = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.telshow = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.RechargeCommission = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ProfitAnalysis = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.StorageDetails = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TRACKRECORD = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ServiceCommission = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.REGISTRATION = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ProductStorage = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Staff = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.MembersToShop = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.MemberReservation = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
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
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.DotNetBarBackground
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(28, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(225, 14)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "当前操作：系统设置>操作员设置"
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(31, 53)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(183, 505)
        Me.ListViewEx1.SmallImageList = Me.ImageList1
        Me.ListViewEx1.TabIndex = 1
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "操作员列表"
        Me.ColumnHeader1.Width = 149
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "操作员ID："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(284, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "登录密码："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(528, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "确认密码："
        '
        'ADMIN_ID
        '
        Me.ADMIN_ID.Border.Class = "TextBoxBorder"
        Me.ADMIN_ID.Location = New System.Drawing.Point(94, 8)
        Me.ADMIN_ID.MaxLength = 30
        Me.ADMIN_ID.Name = "ADMIN_ID"
        Me.ADMIN_ID.Size = New System.Drawing.Size(134, 21)
        Me.ADMIN_ID.TabIndex = 2
        '
        'ADMIN_PASSWORD
        '
        Me.ADMIN_PASSWORD.Border.Class = "TextBoxBorder"
        Me.ADMIN_PASSWORD.Location = New System.Drawing.Point(346, 11)
        Me.ADMIN_PASSWORD.MaxLength = 30
        Me.ADMIN_PASSWORD.Name = "ADMIN_PASSWORD"
        Me.ADMIN_PASSWORD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ADMIN_PASSWORD.Size = New System.Drawing.Size(134, 21)
        Me.ADMIN_PASSWORD.TabIndex = 3
        '
        'RADMIN_PASSWORD
        '
        Me.RADMIN_PASSWORD.Border.Class = "TextBoxBorder"
        Me.RADMIN_PASSWORD.Location = New System.Drawing.Point(599, 13)
        Me.RADMIN_PASSWORD.Name = "RADMIN_PASSWORD"
        Me.RADMIN_PASSWORD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RADMIN_PASSWORD.Size = New System.Drawing.Size(134, 21)
        Me.RADMIN_PASSWORD.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "操作员权限："
        '
        'AddMember
        '
        Me.AddMember.Checked = True
        Me.AddMember.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AddMember.CheckValue = "Y"
        Me.AddMember.Location = New System.Drawing.Point(20, 60)
        Me.AddMember.Name = "AddMember"
        Me.AddMember.Size = New System.Drawing.Size(75, 23)
        Me.AddMember.TabIndex = 5
        Me.AddMember.Text = "新建会员"
        '
        'AddFunds
        '
        Me.AddFunds.Checked = True
        Me.AddFunds.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AddFunds.CheckValue = "Y"
        Me.AddFunds.Location = New System.Drawing.Point(150, 60)
        Me.AddFunds.Name = "AddFunds"
        Me.AddFunds.Size = New System.Drawing.Size(75, 23)
        Me.AddFunds.TabIndex = 6
        Me.AddFunds.Text = "会员充值"
        '
        'Consume
        '
        Me.Consume.Checked = True
        Me.Consume.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Consume.CheckValue = "Y"
        Me.Consume.Location = New System.Drawing.Point(280, 60)
        Me.Consume.Name = "Consume"
        Me.Consume.Size = New System.Drawing.Size(75, 23)
        Me.Consume.TabIndex = 7
        Me.Consume.Text = "会员消费"
        '
        'Member
        '
        Me.Member.Checked = True
        Me.Member.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Member.CheckValue = "Y"
        Me.Member.Location = New System.Drawing.Point(411, 60)
        Me.Member.Name = "Member"
        Me.Member.Size = New System.Drawing.Size(75, 23)
        Me.Member.TabIndex = 8
        Me.Member.Text = "会员管理"
        '
        'Integral
        '
        Me.Integral.Checked = True
        Me.Integral.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Integral.CheckValue = "Y"
        Me.Integral.Location = New System.Drawing.Point(542, 60)
        Me.Integral.Name = "Integral"
        Me.Integral.Size = New System.Drawing.Size(75, 23)
        Me.Integral.TabIndex = 9
        Me.Integral.Text = "积分兑换"
        '
        'AddFondsStat
        '
        Me.AddFondsStat.Checked = True
        Me.AddFondsStat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AddFondsStat.CheckValue = "Y"
        Me.AddFondsStat.Location = New System.Drawing.Point(150, 90)
        Me.AddFondsStat.Name = "AddFondsStat"
        Me.AddFondsStat.Size = New System.Drawing.Size(109, 23)
        Me.AddFondsStat.TabIndex = 11
        Me.AddFondsStat.Text = "充值记录查询"
        '
        'IntegralSearch
        '
        Me.IntegralSearch.Checked = True
        Me.IntegralSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IntegralSearch.CheckValue = "Y"
        Me.IntegralSearch.Location = New System.Drawing.Point(280, 90)
        Me.IntegralSearch.Name = "IntegralSearch"
        Me.IntegralSearch.Size = New System.Drawing.Size(102, 23)
        Me.IntegralSearch.TabIndex = 12
        Me.IntegralSearch.Text = "积分兑换查询"
        '
        'ConsumeStat
        '
        Me.ConsumeStat.Location = New System.Drawing.Point(411, 90)
        Me.ConsumeStat.Name = "ConsumeStat"
        Me.ConsumeStat.Size = New System.Drawing.Size(102, 23)
        Me.ConsumeStat.TabIndex = 13
        Me.ConsumeStat.Text = "会员消费统计"
        '
        'MemberStat
        '
        Me.MemberStat.Location = New System.Drawing.Point(542, 90)
        Me.MemberStat.Name = "MemberStat"
        Me.MemberStat.Size = New System.Drawing.Size(102, 23)
        Me.MemberStat.TabIndex = 14
        Me.MemberStat.Text = "会员情况统计"
        '
        'SaleStat
        '
        Me.SaleStat.Location = New System.Drawing.Point(20, 91)
        Me.SaleStat.Name = "SaleStat"
        Me.SaleStat.Size = New System.Drawing.Size(102, 23)
        Me.SaleStat.TabIndex = 15
        Me.SaleStat.Text = "消费汇总"
        '
        'PanliStat
        '
        Me.PanliStat.Location = New System.Drawing.Point(149, 119)
        Me.PanliStat.Name = "PanliStat"
        Me.PanliStat.Size = New System.Drawing.Size(102, 23)
        Me.PanliStat.TabIndex = 17
        Me.PanliStat.Text = "导购销售统计"
        '
        'PruductStat
        '
        Me.PruductStat.Location = New System.Drawing.Point(280, 119)
        Me.PruductStat.Name = "PruductStat"
        Me.PruductStat.Size = New System.Drawing.Size(100, 23)
        Me.PruductStat.TabIndex = 18
        Me.PruductStat.Text = "商品统计"
        '
        'MsmStat
        '
        Me.MsmStat.Location = New System.Drawing.Point(411, 119)
        Me.MsmStat.Name = "MsmStat"
        Me.MsmStat.Size = New System.Drawing.Size(75, 23)
        Me.MsmStat.TabIndex = 19
        Me.MsmStat.Text = "短信统计"
        '
        'BaseSet
        '
        Me.BaseSet.Location = New System.Drawing.Point(20, 121)
        Me.BaseSet.Name = "BaseSet"
        Me.BaseSet.Size = New System.Drawing.Size(102, 23)
        Me.BaseSet.TabIndex = 20
        Me.BaseSet.Text = "基本信息设置"
        '
        'CaoZuoYuanSet1
        '
        Me.CaoZuoYuanSet1.Location = New System.Drawing.Point(150, 150)
        Me.CaoZuoYuanSet1.Name = "CaoZuoYuanSet1"
        Me.CaoZuoYuanSet1.Size = New System.Drawing.Size(102, 23)
        Me.CaoZuoYuanSet1.TabIndex = 21
        Me.CaoZuoYuanSet1.Text = "操作员设置"
        '
        'PruductSet
        '
        Me.PruductSet.Location = New System.Drawing.Point(280, 150)
        Me.PruductSet.Name = "PruductSet"
        Me.PruductSet.Size = New System.Drawing.Size(102, 23)
        Me.PruductSet.TabIndex = 22
        Me.PruductSet.Text = "商品设置"
        '
        'MemberTypeSet
        '
        Me.MemberTypeSet.Location = New System.Drawing.Point(411, 150)
        Me.MemberTypeSet.Name = "MemberTypeSet"
        Me.MemberTypeSet.Size = New System.Drawing.Size(120, 23)
        Me.MemberTypeSet.TabIndex = 23
        Me.MemberTypeSet.Text = "会员分类设置"
        '
        'PanliSet
        '
        Me.PanliSet.Location = New System.Drawing.Point(542, 121)
        Me.PanliSet.Name = "PanliSet"
        Me.PanliSet.Size = New System.Drawing.Size(75, 23)
        Me.PanliSet.TabIndex = 24
        Me.PanliSet.Text = "导购管理"
        '
        'DataBackSet
        '
        Me.DataBackSet.Location = New System.Drawing.Point(20, 151)
        Me.DataBackSet.Name = "DataBackSet"
        Me.DataBackSet.Size = New System.Drawing.Size(102, 23)
        Me.DataBackSet.TabIndex = 25
        Me.DataBackSet.Text = "数据备份还原"
        '
        'DataClear
        '
        Me.DataClear.Location = New System.Drawing.Point(150, 180)
        Me.DataClear.Name = "DataClear"
        Me.DataClear.Size = New System.Drawing.Size(102, 23)
        Me.DataClear.TabIndex = 26
        Me.DataClear.Text = "数据清理"
        '
        'MsmSet
        '
        Me.MsmSet.Location = New System.Drawing.Point(280, 180)
        Me.MsmSet.Name = "MsmSet"
        Me.MsmSet.Size = New System.Drawing.Size(100, 23)
        Me.MsmSet.TabIndex = 27
        Me.MsmSet.Text = "短信设置"
        '
        'UpdateSystem
        '
        Me.UpdateSystem.Location = New System.Drawing.Point(411, 180)
        Me.UpdateSystem.Name = "UpdateSystem"
        Me.UpdateSystem.Size = New System.Drawing.Size(102, 23)
        Me.UpdateSystem.TabIndex = 28
        Me.UpdateSystem.Text = "系统在线升级"
        '
        'Birthday
        '
        Me.Birthday.Checked = True
        Me.Birthday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Birthday.CheckValue = "Y"
        Me.Birthday.Location = New System.Drawing.Point(542, 151)
        Me.Birthday.Name = "Birthday"
        Me.Birthday.Size = New System.Drawing.Size(102, 23)
        Me.Birthday.TabIndex = 29
        Me.Birthday.Text = "会员生日提醒"
        '
        'CEvent
        '
        Me.CEvent.Checked = True
        Me.CEvent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CEvent.CheckValue = "Y"
        Me.CEvent.Location = New System.Drawing.Point(20, 181)
        Me.CEvent.Name = "CEvent"
        Me.CEvent.Size = New System.Drawing.Size(75, 23)
        Me.CEvent.TabIndex = 30
        Me.CEvent.Text = "事件提醒"
        '
        'MSM
        '
        Me.MSM.Checked = True
        Me.MSM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MSM.CheckValue = "Y"
        Me.MSM.Location = New System.Drawing.Point(150, 210)
        Me.MSM.Name = "MSM"
        Me.MSM.Size = New System.Drawing.Size(110, 23)
        Me.MSM.TabIndex = 31
        Me.MSM.Text = "群发手机短信"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.ADMIN_PASSWORD)
        Me.PanelEx1.Controls.Add(Me.ADMIN_ID)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.RADMIN_PASSWORD)
        Me.PanelEx1.Location = New System.Drawing.Point(220, 53)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(773, 44)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Sunken
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 20
        '
        'ADMIN_ID1
        '
        Me.ADMIN_ID1.Border.Class = "TextBoxBorder"
        Me.ADMIN_ID1.Location = New System.Drawing.Point(159, 3)
        Me.ADMIN_ID1.Name = "ADMIN_ID1"
        Me.ADMIN_ID1.Size = New System.Drawing.Size(134, 21)
        Me.ADMIN_ID1.TabIndex = 18
        Me.ADMIN_ID1.Visible = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.tishi)
        Me.PanelEx2.Controls.Add(Me.frmMain)
        Me.PanelEx2.Controls.Add(Me.Employees_Classified)
        Me.PanelEx2.Controls.Add(Me.HYFunds)
        Me.PanelEx2.Controls.Add(Me.Return_Customers)
        Me.PanelEx2.Controls.Add(Me.Stage_Commission)
        Me.PanelEx2.Controls.Add(Me.CommissionSetUp)
        Me.PanelEx2.Controls.Add(Me.Test_Details)
        Me.PanelEx2.Controls.Add(Me.TestSetup)
        Me.PanelEx2.Controls.Add(Me.SkinTest)
        Me.PanelEx2.Controls.Add(Me.CRM)
        Me.PanelEx2.Controls.Add(Me.Referral_Member)
        Me.PanelEx2.Controls.Add(Me.ArrearsDetailQuery)
        Me.PanelEx2.Controls.Add(Me.Returns_Records)
        Me.PanelEx2.Controls.Add(Me.telshow)
        Me.PanelEx2.Controls.Add(Me.Integral)
        Me.PanelEx2.Controls.Add(Me.ADMIN_ID1)
        Me.PanelEx2.Controls.Add(Me.Member)
        Me.PanelEx2.Controls.Add(Me.ButtonX5)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.Consume)
        Me.PanelEx2.Controls.Add(Me.AddFunds)
        Me.PanelEx2.Controls.Add(Me.MemberStat)
        Me.PanelEx2.Controls.Add(Me.ConsumeStat)
        Me.PanelEx2.Controls.Add(Me.IntegralSearch)
        Me.PanelEx2.Controls.Add(Me.AddFondsStat)
        Me.PanelEx2.Controls.Add(Me.MsmStat)
        Me.PanelEx2.Controls.Add(Me.PruductStat)
        Me.PanelEx2.Controls.Add(Me.PanliStat)
        Me.PanelEx2.Controls.Add(Me.PanliSet)
        Me.PanelEx2.Controls.Add(Me.MemberTypeSet)
        Me.PanelEx2.Controls.Add(Me.PruductSet)
        Me.PanelEx2.Controls.Add(Me.CaoZuoYuanSet1)
        Me.PanelEx2.Controls.Add(Me.Birthday)
        Me.PanelEx2.Controls.Add(Me.RechargeCommission)
        Me.PanelEx2.Controls.Add(Me.ProfitAnalysis)
        Me.PanelEx2.Controls.Add(Me.StorageDetails)
        Me.PanelEx2.Controls.Add(Me.TRACKRECORD)
        Me.PanelEx2.Controls.Add(Me.ServiceCommission)
        Me.PanelEx2.Controls.Add(Me.REGISTRATION)
        Me.PanelEx2.Controls.Add(Me.ProductStorage)
        Me.PanelEx2.Controls.Add(Me.Staff)
        Me.PanelEx2.Controls.Add(Me.UpdateSystem)
        Me.PanelEx2.Controls.Add(Me.MsmSet)
        Me.PanelEx2.Controls.Add(Me.DataClear)
        Me.PanelEx2.Controls.Add(Me.MembersToShop)
        Me.PanelEx2.Controls.Add(Me.CheckBoxX1)
        Me.PanelEx2.Controls.Add(Me.MemberReservation)
        Me.PanelEx2.Controls.Add(Me.MSM)
        Me.PanelEx2.Controls.Add(Me.CEvent)
        Me.PanelEx2.Controls.Add(Me.DataBackSet)
        Me.PanelEx2.Controls.Add(Me.BaseSet)
        Me.PanelEx2.Controls.Add(Me.SaleStat)
        Me.PanelEx2.Controls.Add(Me.AddMember)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Location = New System.Drawing.Point(220, 93)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(773, 426)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.Sunken
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 21
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.Red
        Me.tishi.Location = New System.Drawing.Point(146, 24)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(603, 16)
        Me.tishi.TabIndex = 45
        Me.tishi.Text = "对不起！该功能只针对付费用户，您是免费版用户不能对该软件权限进行操作！"
        '
        'frmMain
        '
        Me.frmMain.Checked = True
        Me.frmMain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.frmMain.CheckValue = "Y"
        Me.frmMain.Location = New System.Drawing.Point(411, 325)
        Me.frmMain.Name = "frmMain"
        Me.frmMain.Size = New System.Drawing.Size(75, 23)
        Me.frmMain.TabIndex = 44
        Me.frmMain.Text = "考勤管理"
        '
        'Employees_Classified
        '
        Me.Employees_Classified.Checked = True
        Me.Employees_Classified.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Employees_Classified.CheckValue = "Y"
        Me.Employees_Classified.Location = New System.Drawing.Point(281, 325)
        Me.Employees_Classified.Name = "Employees_Classified"
        Me.Employees_Classified.Size = New System.Drawing.Size(102, 23)
        Me.Employees_Classified.TabIndex = 43
        Me.Employees_Classified.Text = "员工职务设置"
        '
        'HYFunds
        '
        Me.HYFunds.Checked = True
        Me.HYFunds.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HYFunds.CheckValue = "Y"
        Me.HYFunds.Location = New System.Drawing.Point(150, 325)
        Me.HYFunds.Name = "HYFunds"
        Me.HYFunds.Size = New System.Drawing.Size(115, 23)
        Me.HYFunds.TabIndex = 42
        Me.HYFunds.Text = "会员充值(新)"
        '
        'Return_Customers
        '
        Me.Return_Customers.Checked = True
        Me.Return_Customers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Return_Customers.CheckValue = "Y"
        Me.Return_Customers.Location = New System.Drawing.Point(21, 296)
        Me.Return_Customers.Name = "Return_Customers"
        Me.Return_Customers.Size = New System.Drawing.Size(101, 23)
        Me.Return_Customers.TabIndex = 41
        Me.Return_Customers.Text = "客户回访明细"
        '
        'Stage_Commission
        '
        Me.Stage_Commission.Checked = True
        Me.Stage_Commission.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Stage_Commission.CheckValue = "Y"
        Me.Stage_Commission.Location = New System.Drawing.Point(21, 325)
        Me.Stage_Commission.Name = "Stage_Commission"
        Me.Stage_Commission.Size = New System.Drawing.Size(115, 23)
        Me.Stage_Commission.TabIndex = 40
        Me.Stage_Commission.Text = "分阶段提成设置"
        '
        'CommissionSetUp
        '
        Me.CommissionSetUp.Checked = True
        Me.CommissionSetUp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CommissionSetUp.CheckValue = "Y"
        Me.CommissionSetUp.Location = New System.Drawing.Point(542, 296)
        Me.CommissionSetUp.Name = "CommissionSetUp"
        Me.CommissionSetUp.Size = New System.Drawing.Size(99, 23)
        Me.CommissionSetUp.TabIndex = 40
        Me.CommissionSetUp.Text = "员工提成设置"
        '
        'Test_Details
        '
        Me.Test_Details.Checked = True
        Me.Test_Details.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Test_Details.CheckValue = "Y"
        Me.Test_Details.Location = New System.Drawing.Point(411, 296)
        Me.Test_Details.Name = "Test_Details"
        Me.Test_Details.Size = New System.Drawing.Size(99, 23)
        Me.Test_Details.TabIndex = 40
        Me.Test_Details.Text = "皮肤测试明细"
        '
        'TestSetup
        '
        Me.TestSetup.Checked = True
        Me.TestSetup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TestSetup.CheckValue = "Y"
        Me.TestSetup.Location = New System.Drawing.Point(150, 296)
        Me.TestSetup.Name = "TestSetup"
        Me.TestSetup.Size = New System.Drawing.Size(109, 23)
        Me.TestSetup.TabIndex = 39
        Me.TestSetup.Text = "皮肤测试设置"
        '
        'SkinTest
        '
        Me.SkinTest.Checked = True
        Me.SkinTest.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SkinTest.CheckValue = "Y"
        Me.SkinTest.Location = New System.Drawing.Point(281, 297)
        Me.SkinTest.Name = "SkinTest"
        Me.SkinTest.Size = New System.Drawing.Size(79, 23)
        Me.SkinTest.TabIndex = 39
        Me.SkinTest.Text = "皮肤测试"
        '
        'CRM
        '
        Me.CRM.Checked = True
        Me.CRM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CRM.CheckValue = "Y"
        Me.CRM.Location = New System.Drawing.Point(543, 269)
        Me.CRM.Name = "CRM"
        Me.CRM.Size = New System.Drawing.Size(83, 23)
        Me.CRM.TabIndex = 37
        Me.CRM.Text = "客户回访"
        '
        'Referral_Member
        '
        Me.Referral_Member.Checked = True
        Me.Referral_Member.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Referral_Member.CheckValue = "Y"
        Me.Referral_Member.Location = New System.Drawing.Point(543, 240)
        Me.Referral_Member.Name = "Referral_Member"
        Me.Referral_Member.Size = New System.Drawing.Size(117, 23)
        Me.Referral_Member.TabIndex = 36
        Me.Referral_Member.Text = "积分转介绍记录"
        '
        'ArrearsDetailQuery
        '
        Me.ArrearsDetailQuery.Checked = True
        Me.ArrearsDetailQuery.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ArrearsDetailQuery.CheckValue = "Y"
        Me.ArrearsDetailQuery.Location = New System.Drawing.Point(20, 267)
        Me.ArrearsDetailQuery.Name = "ArrearsDetailQuery"
        Me.ArrearsDetailQuery.Size = New System.Drawing.Size(110, 23)
        Me.ArrearsDetailQuery.TabIndex = 35
        Me.ArrearsDetailQuery.Text = "会员欠款支付明细"
        '
        'Returns_Records
        '
        Me.Returns_Records.Checked = True
        Me.Returns_Records.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Returns_Records.CheckValue = "Y"
        Me.Returns_Records.Location = New System.Drawing.Point(411, 269)
        Me.Returns_Records.Name = "Returns_Records"
        Me.Returns_Records.Size = New System.Drawing.Size(110, 23)
        Me.Returns_Records.TabIndex = 35
        Me.Returns_Records.Text = "退换货记录"
        '
        'telshow
        '
        Me.telshow.Checked = True
        Me.telshow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.telshow.CheckValue = "Y"
        Me.telshow.Location = New System.Drawing.Point(280, 209)
        Me.telshow.Name = "telshow"
        Me.telshow.Size = New System.Drawing.Size(110, 23)
        Me.telshow.TabIndex = 34
        Me.telshow.Text = "来电记录"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX5.Location = New System.Drawing.Point(143, 374)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(116, 23)
        Me.ButtonX5.TabIndex = 33
        Me.ButtonX5.Text = "取消所有权限"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(20, 374)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(116, 23)
        Me.ButtonX4.TabIndex = 32
        Me.ButtonX4.Text = "选中所有权限"
        '
        'RechargeCommission
        '
        Me.RechargeCommission.Location = New System.Drawing.Point(542, 211)
        Me.RechargeCommission.Name = "RechargeCommission"
        Me.RechargeCommission.Size = New System.Drawing.Size(102, 23)
        Me.RechargeCommission.TabIndex = 28
        Me.RechargeCommission.Text = "充值明细提成"
        '
        'ProfitAnalysis
        '
        Me.ProfitAnalysis.Location = New System.Drawing.Point(411, 240)
        Me.ProfitAnalysis.Name = "ProfitAnalysis"
        Me.ProfitAnalysis.Size = New System.Drawing.Size(102, 23)
        Me.ProfitAnalysis.TabIndex = 28
        Me.ProfitAnalysis.Text = "商品利润分析"
        '
        'StorageDetails
        '
        Me.StorageDetails.Location = New System.Drawing.Point(281, 240)
        Me.StorageDetails.Name = "StorageDetails"
        Me.StorageDetails.Size = New System.Drawing.Size(102, 23)
        Me.StorageDetails.TabIndex = 28
        Me.StorageDetails.Text = "产品入库明细"
        '
        'TRACKRECORD
        '
        Me.TRACKRECORD.Location = New System.Drawing.Point(542, 181)
        Me.TRACKRECORD.Name = "TRACKRECORD"
        Me.TRACKRECORD.Size = New System.Drawing.Size(102, 23)
        Me.TRACKRECORD.TabIndex = 28
        Me.TRACKRECORD.Text = "员工提成业绩"
        '
        'ServiceCommission
        '
        Me.ServiceCommission.Location = New System.Drawing.Point(20, 239)
        Me.ServiceCommission.Name = "ServiceCommission"
        Me.ServiceCommission.Size = New System.Drawing.Size(102, 23)
        Me.ServiceCommission.TabIndex = 28
        Me.ServiceCommission.Text = "服务提成明细"
        '
        'REGISTRATION
        '
        Me.REGISTRATION.Location = New System.Drawing.Point(20, 210)
        Me.REGISTRATION.Name = "REGISTRATION"
        Me.REGISTRATION.Size = New System.Drawing.Size(102, 23)
        Me.REGISTRATION.TabIndex = 28
        Me.REGISTRATION.Text = "员工工资登记"
        '
        'ProductStorage
        '
        Me.ProductStorage.Location = New System.Drawing.Point(150, 239)
        Me.ProductStorage.Name = "ProductStorage"
        Me.ProductStorage.Size = New System.Drawing.Size(102, 23)
        Me.ProductStorage.TabIndex = 28
        Me.ProductStorage.Text = "产品入库"
        '
        'Staff
        '
        Me.Staff.Location = New System.Drawing.Point(411, 209)
        Me.Staff.Name = "Staff"
        Me.Staff.Size = New System.Drawing.Size(102, 23)
        Me.Staff.TabIndex = 28
        Me.Staff.Text = "员工资料"
        '
        'MembersToShop
        '
        Me.MembersToShop.Checked = True
        Me.MembersToShop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MembersToShop.CheckValue = "Y"
        Me.MembersToShop.Location = New System.Drawing.Point(281, 268)
        Me.MembersToShop.Name = "MembersToShop"
        Me.MembersToShop.Size = New System.Drawing.Size(99, 23)
        Me.MembersToShop.TabIndex = 31
        Me.MembersToShop.Text = "统计报表"
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.Checked = True
        Me.CheckBoxX1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX1.CheckValue = "Y"
        Me.CheckBoxX1.Location = New System.Drawing.Point(281, 269)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(110, 23)
        Me.CheckBoxX1.TabIndex = 31
        Me.CheckBoxX1.Text = "预约管理"
        '
        'MemberReservation
        '
        Me.MemberReservation.Checked = True
        Me.MemberReservation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MemberReservation.CheckValue = "Y"
        Me.MemberReservation.Location = New System.Drawing.Point(149, 268)
        Me.MemberReservation.Name = "MemberReservation"
        Me.MemberReservation.Size = New System.Drawing.Size(110, 23)
        Me.MemberReservation.TabIndex = 31
        Me.MemberReservation.Text = "预约管理"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(315, 525)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(140, 33)
        Me.ButtonX1.TabIndex = 34
        Me.ButtonX1.Text = "新建操作员"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(495, 525)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(140, 33)
        Me.ButtonX2.TabIndex = 35
        Me.ButtonX2.Text = "修改操作员"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(674, 525)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(140, 33)
        Me.ButtonX3.TabIndex = 36
        Me.ButtonX3.Text = "删除操作员"
        '
        'CaoZuoYuanSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.ListViewEx1)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "CaoZuoYuanSet"
        Me.Size = New System.Drawing.Size(1020, 570)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ADMIN_ID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ADMIN_PASSWORD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents RADMIN_PASSWORD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AddMember As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents AddFunds As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Consume As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Member As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Integral As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents AddFondsStat As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents IntegralSearch As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ConsumeStat As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents MemberStat As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents SaleStat As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanliStat As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PruductStat As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents MsmStat As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents BaseSet As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CaoZuoYuanSet1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PruductSet As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents MemberTypeSet As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanliSet As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents DataBackSet As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents DataClear As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents MsmSet As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents UpdateSystem As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Birthday As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CEvent As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents MSM As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' 添加操作员按钮
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' 修改操作员
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    '''删除操作员
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' 选中所有权限
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' 取消所有权限
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ADMIN_ID1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents telshow As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TRACKRECORD As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Staff As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents REGISTRATION As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents StorageDetails As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ProductStorage As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ProfitAnalysis As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents RechargeCommission As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ServiceCommission As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents MemberReservation As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents MembersToShop As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Referral_Member As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Returns_Records As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ArrearsDetailQuery As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Return_Customers As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Test_Details As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents SkinTest As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CRM As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TestSetup As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CommissionSetUp As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Stage_Commission As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents HYFunds As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Employees_Classified As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents frmMain As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents tishi As System.Windows.Forms.Label

End Class
