<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemberStat1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MemberStat1))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.会员编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.消费时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.应收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.欠款金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.实收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.优惠金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.实收现金金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.扣除卡内金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.扣除消费次数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.获得积分 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支付方式 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.操作员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.Input2 = New DevComponents.Editors.IntegerInput
        Me.Input1 = New DevComponents.Editors.IntegerInput
        Me.EndBALANCE_NUM = New DevComponents.Editors.IntegerInput
        Me.BALANCE_NUM = New DevComponents.Editors.IntegerInput
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.MEMBER_GRADE_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.COMMENT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ADDRESS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.COMPANY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.IDENTITY_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MOBILE_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MEMBER_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.RecordNum = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.Input2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Input1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndBALANCE_NUM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BALANCE_NUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6副本
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(985, 8)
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
        Me.PictureBox4.Location = New System.Drawing.Point(985, 8)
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
        Me.PictureBox3.Location = New System.Drawing.Point(0, 649)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1016, 10)
        Me.PictureBox3.TabIndex = 135
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 36)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1016, 622)
        Me.PictureBox2.TabIndex = 134
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.dangantongji
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1016, 41)
        Me.PictureBox1.TabIndex = 133
        Me.PictureBox1.TabStop = False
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
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.会员编号, Me.消费时间, Me.应收金额, Me.欠款金额, Me.实收金额, Me.优惠金额, Me.实收现金金额, Me.扣除卡内金额, Me.扣除消费次数, Me.获得积分, Me.Column9, Me.支付方式, Me.备注, Me.操作员, Me.Column10, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(13, 209)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(991, 438)
        Me.DataGridViewX1.TabIndex = 138
        '
        'Column1
        '
        Me.Column1.HeaderText = "会员卡号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        '会员编号
        '
        Me.会员编号.HeaderText = "会员分类"
        Me.会员编号.Name = "会员编号"
        Me.会员编号.ReadOnly = True
        '
        '消费时间
        '
        Me.消费时间.HeaderText = "会员姓名"
        Me.消费时间.Name = "消费时间"
        Me.消费时间.ReadOnly = True
        Me.消费时间.Width = 90
        '
        '应收金额
        '
        Me.应收金额.HeaderText = "卡内金额"
        Me.应收金额.Name = "应收金额"
        Me.应收金额.ReadOnly = True
        Me.应收金额.Width = 90
        '
        '欠款金额
        '
        Me.欠款金额.HeaderText = "欠款金额"
        Me.欠款金额.Name = "欠款金额"
        Me.欠款金额.ReadOnly = True
        Me.欠款金额.Width = 90
        '
        '实收金额
        '
        Me.实收金额.HeaderText = "卡内消费次数"
        Me.实收金额.Name = "实收金额"
        Me.实收金额.ReadOnly = True
        '
        '优惠金额
        '
        Me.优惠金额.HeaderText = "会员积分"
        Me.优惠金额.Name = "优惠金额"
        Me.优惠金额.ReadOnly = True
        Me.优惠金额.Width = 90
        '
        '实收现金金额
        '
        Me.实收现金金额.HeaderText = "性别"
        Me.实收现金金额.Name = "实收现金金额"
        Me.实收现金金额.ReadOnly = True
        Me.实收现金金额.Width = 60
        '
        '扣除卡内金额
        '
        Me.扣除卡内金额.HeaderText = "固定电话"
        Me.扣除卡内金额.Name = "扣除卡内金额"
        Me.扣除卡内金额.ReadOnly = True
        '
        '扣除消费次数
        '
        Me.扣除消费次数.HeaderText = "手机"
        Me.扣除消费次数.Name = "扣除消费次数"
        Me.扣除消费次数.ReadOnly = True
        '
        '获得积分
        '
        Me.获得积分.HeaderText = "邮件地址"
        Me.获得积分.Name = "获得积分"
        Me.获得积分.ReadOnly = True
        Me.获得积分.Width = 110
        '
        'Column9
        '
        Me.Column9.HeaderText = "证件号码"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 120
        '
        '支付方式
        '
        Me.支付方式.HeaderText = "即时通讯"
        Me.支付方式.Name = "支付方式"
        Me.支付方式.ReadOnly = True
        '
        '备注
        '
        Me.备注.HeaderText = "用户生日"
        Me.备注.Name = "备注"
        Me.备注.ReadOnly = True
        '
        '操作员
        '
        Me.操作员.HeaderText = "地址"
        Me.操作员.Name = "操作员"
        Me.操作员.ReadOnly = True
        Me.操作员.Width = 130
        '
        'Column10
        '
        Me.Column10.HeaderText = "公司单位"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 120
        '
        'Column2
        '
        Me.Column2.HeaderText = "自定义属性1"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "自定义属性2"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "自定义属性3"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "自定义属性4"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "备注"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 150
        '
        'Column7
        '
        Me.Column7.HeaderText = "注册时间"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 120
        '
        'Column8
        '
        Me.Column8.HeaderText = "会员有效期"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 120
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.Controls.Add(Me.Input2)
        Me.PanelEx3.Controls.Add(Me.Input1)
        Me.PanelEx3.Controls.Add(Me.EndBALANCE_NUM)
        Me.PanelEx3.Controls.Add(Me.BALANCE_NUM)
        Me.PanelEx3.Controls.Add(Me.CheckBox3)
        Me.PanelEx3.Controls.Add(Me.Label16)
        Me.PanelEx3.Controls.Add(Me.Label15)
        Me.PanelEx3.Controls.Add(Me.CheckBox2)
        Me.PanelEx3.Controls.Add(Me.Label13)
        Me.PanelEx3.Controls.Add(Me.Label17)
        Me.PanelEx3.Controls.Add(Me.CheckBox1)
        Me.PanelEx3.Controls.Add(Me.MEMBER_GRADE_ID)
        Me.PanelEx3.Controls.Add(Me.COMMENT)
        Me.PanelEx3.Controls.Add(Me.ADDRESS)
        Me.PanelEx3.Controls.Add(Me.COMPANY)
        Me.PanelEx3.Controls.Add(Me.IDENTITY_NO)
        Me.PanelEx3.Controls.Add(Me.MOBILE_NO)
        Me.PanelEx3.Controls.Add(Me.MEMBER_NAME)
        Me.PanelEx3.Controls.Add(Me.MEMBER_NO)
        Me.PanelEx3.Controls.Add(Me.ButtonX2)
        Me.PanelEx3.Controls.Add(Me.ButtonX1)
        Me.PanelEx3.Controls.Add(Me.RecordNum)
        Me.PanelEx3.Controls.Add(Me.Label6)
        Me.PanelEx3.Controls.Add(Me.Label12)
        Me.PanelEx3.Controls.Add(Me.Label5)
        Me.PanelEx3.Controls.Add(Me.Label11)
        Me.PanelEx3.Controls.Add(Me.Label4)
        Me.PanelEx3.Controls.Add(Me.Label10)
        Me.PanelEx3.Controls.Add(Me.Label1)
        Me.PanelEx3.Controls.Add(Me.Label9)
        Me.PanelEx3.Controls.Add(Me.Label7)
        Me.PanelEx3.Location = New System.Drawing.Point(13, 49)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(991, 154)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 139
        '
        'Input2
        '
        Me.Input2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Input2.Location = New System.Drawing.Point(875, 73)
        Me.Input2.MinValue = 0
        Me.Input2.Name = "Input2"
        Me.Input2.ShowUpDown = True
        Me.Input2.Size = New System.Drawing.Size(74, 21)
        Me.Input2.TabIndex = 21
        Me.Input2.Value = 100
        Me.Input2.Visible = False
        '
        'Input1
        '
        Me.Input1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Input1.Location = New System.Drawing.Point(734, 73)
        Me.Input1.MinValue = 0
        Me.Input1.Name = "Input1"
        Me.Input1.ShowUpDown = True
        Me.Input1.Size = New System.Drawing.Size(75, 21)
        Me.Input1.TabIndex = 20
        Me.Input1.Value = 1
        Me.Input1.Visible = False
        '
        'EndBALANCE_NUM
        '
        Me.EndBALANCE_NUM.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndBALANCE_NUM.Location = New System.Drawing.Point(405, 74)
        Me.EndBALANCE_NUM.MinValue = 0
        Me.EndBALANCE_NUM.Name = "EndBALANCE_NUM"
        Me.EndBALANCE_NUM.ShowUpDown = True
        Me.EndBALANCE_NUM.Size = New System.Drawing.Size(74, 21)
        Me.EndBALANCE_NUM.TabIndex = 17
        Me.EndBALANCE_NUM.Value = 100
        Me.EndBALANCE_NUM.Visible = False
        '
        'BALANCE_NUM
        '
        Me.BALANCE_NUM.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.BALANCE_NUM.Location = New System.Drawing.Point(264, 74)
        Me.BALANCE_NUM.MinValue = 0
        Me.BALANCE_NUM.Name = "BALANCE_NUM"
        Me.BALANCE_NUM.ShowUpDown = True
        Me.BALANCE_NUM.Size = New System.Drawing.Size(75, 21)
        Me.BALANCE_NUM.TabIndex = 16
        Me.BALANCE_NUM.Value = 1
        Me.BALANCE_NUM.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(517, 76)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox3.TabIndex = 25
        Me.CheckBox3.Text = "是否开启卡内积分查询"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(343, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "小于等于："
        Me.Label16.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(202, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "大于等于："
        Me.Label15.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(46, 77)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox2.TabIndex = 24
        Me.CheckBox2.Text = "是否开启卡内金额查询"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(813, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "小于等于："
        Me.Label13.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(672, 77)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "大于等于："
        Me.Label17.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(353, 121)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox1.TabIndex = 15
        Me.CheckBox1.Text = "是否只统计欠款会员"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MEMBER_GRADE_ID
        '
        Me.MEMBER_GRADE_ID.DisplayMember = "Text"
        Me.MEMBER_GRADE_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.MEMBER_GRADE_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MEMBER_GRADE_ID.FormattingEnabled = True
        Me.MEMBER_GRADE_ID.ItemHeight = 15
        Me.MEMBER_GRADE_ID.Location = New System.Drawing.Point(581, 21)
        Me.MEMBER_GRADE_ID.Name = "MEMBER_GRADE_ID"
        Me.MEMBER_GRADE_ID.Size = New System.Drawing.Size(139, 21)
        Me.MEMBER_GRADE_ID.TabIndex = 3
        '
        'COMMENT
        '
        Me.COMMENT.Border.Class = "TextBoxBorder"
        Me.COMMENT.Location = New System.Drawing.Point(810, 46)
        Me.COMMENT.Name = "COMMENT"
        Me.COMMENT.Size = New System.Drawing.Size(138, 21)
        Me.COMMENT.TabIndex = 8
        '
        'ADDRESS
        '
        Me.ADDRESS.Border.Class = "TextBoxBorder"
        Me.ADDRESS.Location = New System.Drawing.Point(341, 46)
        Me.ADDRESS.Name = "ADDRESS"
        Me.ADDRESS.Size = New System.Drawing.Size(138, 21)
        Me.ADDRESS.TabIndex = 6
        '
        'COMPANY
        '
        Me.COMPANY.Border.Class = "TextBoxBorder"
        Me.COMPANY.Location = New System.Drawing.Point(581, 47)
        Me.COMPANY.Name = "COMPANY"
        Me.COMPANY.Size = New System.Drawing.Size(139, 21)
        Me.COMPANY.TabIndex = 7
        '
        'IDENTITY_NO
        '
        Me.IDENTITY_NO.Border.Class = "TextBoxBorder"
        Me.IDENTITY_NO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.IDENTITY_NO.Location = New System.Drawing.Point(113, 47)
        Me.IDENTITY_NO.Name = "IDENTITY_NO"
        Me.IDENTITY_NO.Size = New System.Drawing.Size(138, 21)
        Me.IDENTITY_NO.TabIndex = 5
        '
        'MOBILE_NO
        '
        Me.MOBILE_NO.Border.Class = "TextBoxBorder"
        Me.MOBILE_NO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MOBILE_NO.Location = New System.Drawing.Point(810, 21)
        Me.MOBILE_NO.Name = "MOBILE_NO"
        Me.MOBILE_NO.Size = New System.Drawing.Size(138, 21)
        Me.MOBILE_NO.TabIndex = 4
        '
        'MEMBER_NAME
        '
        Me.MEMBER_NAME.Border.Class = "TextBoxBorder"
        Me.MEMBER_NAME.Location = New System.Drawing.Point(341, 21)
        Me.MEMBER_NAME.Name = "MEMBER_NAME"
        Me.MEMBER_NAME.Size = New System.Drawing.Size(138, 21)
        Me.MEMBER_NAME.TabIndex = 2
        '
        'MEMBER_NO
        '
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MEMBER_NO.Location = New System.Drawing.Point(113, 22)
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.Size = New System.Drawing.Size(138, 21)
        Me.MEMBER_NO.TabIndex = 1
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX2.Location = New System.Drawing.Point(188, 116)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(152, 23)
        Me.ButtonX2.TabIndex = 14
        Me.ButtonX2.Text = "导出统计结果Excel"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX1.Location = New System.Drawing.Point(46, 116)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(136, 23)
        Me.ButtonX1.TabIndex = 13
        Me.ButtonX1.Text = "统计"
        '
        'RecordNum
        '
        Me.RecordNum.AutoSize = True
        Me.RecordNum.ForeColor = System.Drawing.Color.Red
        Me.RecordNum.Location = New System.Drawing.Point(786, 121)
        Me.RecordNum.Name = "RecordNum"
        Me.RecordNum.Size = New System.Drawing.Size(155, 12)
        Me.RecordNum.TabIndex = 0
        Me.RecordNum.Text = "本次搜索到会员记录：0条。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(550, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(233, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "提示：不填写任何数据可以统计所有会员。"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(767, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "备注："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(297, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "地址："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(767, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "手机："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(273, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "会员姓名："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(538, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "单位："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(44, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "证件号码："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(514, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "会员分类："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(44, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "会员卡号："
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Excel文件|*.xls"
        Me.SaveFileDialog1.Title = "保存为"
        '
        'MemberStat1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 659)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MemberStat1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "会员档案统计"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.Input2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Input1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndBALANCE_NUM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BALANCE_NUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会员编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 消费时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 应收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 欠款金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 实收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 优惠金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 实收现金金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 扣除卡内金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 扣除消费次数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 获得积分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支付方式 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Input2 As DevComponents.Editors.IntegerInput
    Friend WithEvents Input1 As DevComponents.Editors.IntegerInput
    Friend WithEvents EndBALANCE_NUM As DevComponents.Editors.IntegerInput
    Friend WithEvents BALANCE_NUM As DevComponents.Editors.IntegerInput
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MEMBER_GRADE_ID As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents COMMENT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ADDRESS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents COMPANY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents IDENTITY_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MOBILE_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RecordNum As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

End Class
