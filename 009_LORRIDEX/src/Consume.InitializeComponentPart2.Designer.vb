Partial Class Consume
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'Label75
        '
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(53, 12)
        Label75.TabIndex = 27
        Label75.Text = "购买价："
        '
        'Label76
        '
        Label76.AutoSize = True
        Label76.Location = New System.Drawing.Point(492, 44)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(41, 12)
        Label76.TabIndex = 27
        Label76.Text = "折扣："
        '
        'Label77
        '
        Label77.AutoSize = True
        Label77.Location = New System.Drawing.Point(353, 44)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(65, 12)
        Label77.TabIndex = 27
        Label77.Text = "销售价格："
        '
        'Label78
        '
        Label78.AutoSize = True
        Label78.Location = New System.Drawing.Point(205, 44)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(65, 12)
        Label78.TabIndex = 27
        Label78.Text = "退货数量："
        '
        'Label79
        '
        Label79.AutoSize = True
        Label79.Location = New System.Drawing.Point(9, 44)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(65, 12)
        Label79.TabIndex = 27
        Label79.Text = "商品名称："
        '
        'Label80
        '
        Label80.AutoSize = True
        Label80.Location = New System.Drawing.Point(9, 13)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(95, 12)
        Label80.TabIndex = 27
        Label80.Text = "商品编号/条码："
        '
        'TextBoxX3
        '
        TextBoxX3.Border.Class = "TextBoxBorder"
        TextBoxX3.Location = New System.Drawing.Point(497, 186)
        TextBoxX3.Name = "TextBoxX3"
        TextBoxX3.ReadOnly = True
        TextBoxX3.Size = New System.Drawing.Size(57, 21)
        TextBoxX3.TabIndex = 32
        TextBoxX3.Text = "0.00"
        '
        'youhui1
        '
        youhui1.Border.Class = "TextBoxBorder"
        youhui1.Location = New System.Drawing.Point(355, 187)
        youhui1.Name = "youhui1"
        youhui1.ReadOnly = True
        youhui1.Size = New System.Drawing.Size(58, 21)
        youhui1.TabIndex = 31
        youhui1.Text = "0.00"
        '
        'shifu1
        '
        shifu1.Border.Class = "TextBoxBorder"
        shifu1.Location = New System.Drawing.Point(213, 187)
        shifu1.Name = "shifu1"
        shifu1.ReadOnly = True
        shifu1.Size = New System.Drawing.Size(57, 21)
        shifu1.TabIndex = 30
        shifu1.Text = "0.00"
        '
        'yingfu1
        '
        yingfu1.Border.Class = "TextBoxBorder"
        yingfu1.Location = New System.Drawing.Point(70, 186)
        yingfu1.Name = "yingfu1"
        yingfu1.ReadOnly = True
        yingfu1.Size = New System.Drawing.Size(57, 21)
        yingfu1.TabIndex = 29
        yingfu1.Text = "0.00"
        '
        'Label56
        '
        Label56.AutoSize = True
        Label56.Location = New System.Drawing.Point(430, 191)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(65, 12)
        Label56.TabIndex = 35
        Label56.Text = "扣减积分："
        '
        'Label57
        '
        Label57.AutoSize = True
        Label57.Location = New System.Drawing.Point(287, 192)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(65, 12)
        Label57.TabIndex = 36
        Label57.Text = "优惠金额："
        '
        'Label58
        '
        Label58.AutoSize = True
        Label58.Location = New System.Drawing.Point(146, 192)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(65, 12)
        Label58.TabIndex = 33
        Label58.Text = "实退金额："
        '
        'Label59
        '
        Label59.AutoSize = True
        Label59.Location = New System.Drawing.Point(3, 189)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(65, 12)
        Label59.TabIndex = 34
        Label59.Text = "应退金额："
        '
        'ListViewEx3
        '
        ListViewEx3.Border.Class = "ListViewBorder"
        ListViewEx3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader18, ColumnHeader19, ColumnHeader24, ColumnHeader20, ColumnHeader21, ColumnHeader22, ColumnHeader23, ColumnHeader25, ColumnHeader26, ColumnHeader28})
        ListViewEx3.FullRowSelect = True
        ListViewEx3.GridLines = True
        ListViewEx3.Location = New System.Drawing.Point(3, 72)
        ListViewEx3.MultiSelect = False
        ListViewEx3.Name = "ListViewEx3"
        ListViewEx3.Size = New System.Drawing.Size(695, 109)
        ListViewEx3.TabIndex = 28
        ListViewEx3.UseCompatibleStateImageBehavior = False
        ListViewEx3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        ColumnHeader18.Text = "退货编号"
        ColumnHeader18.Width = 100
        '
        'ColumnHeader19
        '
        ColumnHeader19.Text = "退货名称"
        ColumnHeader19.Width = 140
        '
        'ColumnHeader24
        '
        ColumnHeader24.Text = "产品分类"
        ColumnHeader24.Width = 100
        '
        'ColumnHeader20
        '
        ColumnHeader20.Text = "销售价格"
        ColumnHeader20.Width = 65
        '
        'ColumnHeader21
        '
        ColumnHeader21.Text = "购买价格"
        ColumnHeader21.Width = 80
        '
        'ColumnHeader22
        '
        ColumnHeader22.Text = "数量"
        ColumnHeader22.Width = 70
        '
        'ColumnHeader23
        '
        ColumnHeader23.Text = "总价格"
        ColumnHeader23.Width = 100
        '
        'ColumnHeader25
        '
        ColumnHeader25.Width = 0
        '
        'ColumnHeader26
        '
        ColumnHeader26.Width = 0
        '
        'ColumnHeader28
        '
        ColumnHeader28.Width = 0
        '
        'Consume_MemberInfo5
        '
        Consume_MemberInfo5.Location = New System.Drawing.Point(278, 10)
        Consume_MemberInfo5.Name = "Consume_MemberInfo5"
        Consume_MemberInfo5.Size = New System.Drawing.Size(729, 128)
        Consume_MemberInfo5.TabIndex = 38
        '
        'Consume_Search5
        '
        Consume_Search5.Location = New System.Drawing.Point(12, 10)
        Consume_Search5.Name = "Consume_Search5"
        Consume_Search5.Size = New System.Drawing.Size(260, 497)
        Consume_Search5.TabIndex = 28
        '
        'PanelEx16
        '
        PanelEx16.AutoScroll = True
        PanelEx16.AutoSize = True
        PanelEx16.CanvasColor = System.Drawing.SystemColors.Control
        PanelEx16.Controls.Add(tichen_total)
        PanelEx16.Controls.Add(PRODUCT_INFO)
        PanelEx16.Dock = System.Windows.Forms.DockStyle.Fill
        PanelEx16.Location = New System.Drawing.Point(1, 1)
        PanelEx16.Name = "PanelEx16"
        PanelEx16.Size = New System.Drawing.Size(1018, 543)
        PanelEx16.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelEx16.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        PanelEx16.Style.BackColor2.Color = System.Drawing.Color.Silver
        PanelEx16.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        PanelEx16.Style.BorderColor.Color = System.Drawing.Color.WhiteSmoke
        PanelEx16.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        PanelEx16.Style.GradientAngle = 90
        PanelEx16.TabIndex = 41
        '
        'tichen_total
        '
        tichen_total.Location = New System.Drawing.Point(230, 508)
        tichen_total.Name = "tichen_total"
        tichen_total.ReadOnly = True
        tichen_total.Size = New System.Drawing.Size(57, 21)
        tichen_total.TabIndex = 43
        tichen_total.Text = "0.00"
        tichen_total.Visible = False
        '
        'PRODUCT_INFO
        '
        PRODUCT_INFO.Border.Class = "TextBoxBorder"
        PRODUCT_INFO.Location = New System.Drawing.Point(162, 508)
        PRODUCT_INFO.Name = "PRODUCT_INFO"
        PRODUCT_INFO.ReadOnly = True
        PRODUCT_INFO.Size = New System.Drawing.Size(53, 21)
        PRODUCT_INFO.TabIndex = 30
        PRODUCT_INFO.Visible = False
        '
        'TabItem4
        '
        TabItem4.AttachedControl = Me.TabControlPanel4
        TabItem4.Name = "TabItem4"
        TabItem4.Text = "退货/换货"
        TabItem4.Tooltip = "对顾客不满意的产品进行退换货"
        '
        'TabControlPanel3
        '
        TabControlPanel3.Controls.Add(Me.PanelEx5)
        TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        TabControlPanel3.Name = "TabControlPanel3"
        TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        TabControlPanel3.Size = New System.Drawing.Size(1020, 545)
        TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(232, Byte), Integer))
        TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.White
        TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabControlPanel3.Style.GradientAngle = 90
        TabControlPanel3.TabIndex = 3
        TabControlPanel3.TabItem = Me.TabItem3
        '
        'PanelEx5
        '
        PanelEx5.AutoScroll = True
        PanelEx5.AutoSize = True
        PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        PanelEx5.Controls.Add(TextBox1)
        PanelEx5.Controls.Add(DataGridViewX1)
        PanelEx5.Controls.Add(ButtonX15)
        PanelEx5.Controls.Add(ButtonX1)
        PanelEx5.Controls.Add(ButtonX5)
        PanelEx5.Controls.Add(PanelEx7)
        PanelEx5.Controls.Add(PanelEx12)
        PanelEx5.Controls.Add(Consume_MemberInfo3)
        PanelEx5.Controls.Add(Consume_Search3)
        PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        PanelEx5.Location = New System.Drawing.Point(1, 1)
        PanelEx5.Name = "PanelEx5"
        PanelEx5.Size = New System.Drawing.Size(1018, 543)
        PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelEx5.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        PanelEx5.Style.BackColor2.Color = System.Drawing.Color.Silver
        PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        PanelEx5.Style.BorderColor.Color = System.Drawing.Color.WhiteSmoke
        PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        PanelEx5.Style.GradientAngle = 90
        PanelEx5.TabIndex = 1
        '
        'TextBox1
        '
        TextBox1.Location = New System.Drawing.Point(101, 506)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(55, 21)
        TextBox1.TabIndex = 52
        TextBox1.Text = "0"
        TextBox1.Visible = False
        '
        'DataGridViewX1
        '
        DataGridViewX1.AllowUserToAddRows = False
        DataGridViewX1.AllowUserToResizeRows = False
        DataGridViewX1.BackgroundColor = System.Drawing.Color.White
        DataGridViewX1.CausesValidation = False
        DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {[Column3], [Column4], Me.服务编号, Me.服务名称, Me.服务分类, Me.扣次数, Me.数量, Me.消费积分, Me.扣总次数, Me.员工名称, Me.员工, Me.总积分, Me.销售金额, Me.yuangongID, 是否充值})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle14
        DataGridViewX1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        DataGridViewX1.Location = New System.Drawing.Point(274, 209)
        DataGridViewX1.MultiSelect = False
        DataGridViewX1.Name = "DataGridViewX1"
        DataGridViewX1.ReadOnly = True
        DataGridViewX1.RowHeadersWidth = 20
        DataGridViewX1.RowTemplate.Height = 23
        DataGridViewX1.Size = New System.Drawing.Size(732, 149)
        DataGridViewX1.TabIndex = 51
        '
        'Column3
        '
        [Column3].HeaderText = "Column3"
        [Column3].Name = "Column3"
        [Column3].ReadOnly = True
        [Column3].Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        [Column3].Visible = False
        [Column3].Width = 72
        '
        'Column4
        '
        [Column4].HeaderText = "Column4"
        [Column4].Name = "Column4"
        [Column4].ReadOnly = True
        [Column4].Visible = False
        [Column4].Width = 72
        '
        '服务编号
        '
        Me.服务编号.HeaderText = "服务编号"
        Me.服务编号.Name = "服务编号"
        Me.服务编号.ReadOnly = True
        Me.服务编号.Width = 78
        '
        '服务名称
        '
        Me.服务名称.HeaderText = "服务名称"
        Me.服务名称.Name = "服务名称"
        Me.服务名称.ReadOnly = True
        Me.服务名称.Width = 78
        '
        '服务分类
        '
        Me.服务分类.HeaderText = "服务分类"
        Me.服务分类.Name = "服务分类"
        Me.服务分类.ReadOnly = True
        Me.服务分类.Width = 78
        '
        '扣次数
        '
        Me.扣次数.HeaderText = "扣次数"
        Me.扣次数.Name = "扣次数"
        Me.扣次数.ReadOnly = True
        Me.扣次数.Width = 66
        '
        '数量
        '
        Me.数量.HeaderText = "数量"
        Me.数量.Name = "数量"
        Me.数量.ReadOnly = True
        Me.数量.Width = 54
        '
        '消费积分
        '
        Me.消费积分.HeaderText = "消费积分"
        Me.消费积分.Name = "消费积分"
        Me.消费积分.ReadOnly = True
        Me.消费积分.Width = 78
        '
        '扣总次数
        '
        Me.扣总次数.HeaderText = "扣总次数"
        Me.扣总次数.Name = "扣总次数"
        Me.扣总次数.ReadOnly = True
        Me.扣总次数.Width = 78
        '
        '员工名称
        '
        Me.员工名称.HeaderText = "员工名称"
        Me.员工名称.Name = "员工名称"
        Me.员工名称.ReadOnly = True
        Me.员工名称.Visible = False
        Me.员工名称.Width = 78
        '
        '员工
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.NullValue = "单击选择"
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
        Me.员工.DefaultCellStyle = DataGridViewCellStyle15
        Me.员工.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.员工.HeaderText = "员工"
        Me.员工.Name = "员工"
        Me.员工.ReadOnly = True
        Me.员工.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.员工.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.员工.Visible = False
        Me.员工.Width = 54
        '
        '总积分
        '
        Me.总积分.HeaderText = "总积分"
        Me.总积分.Name = "总积分"
        Me.总积分.ReadOnly = True
        Me.总积分.Width = 65
        '
        '销售金额
        '
        Me.销售金额.HeaderText = "销售金额"
        Me.销售金额.Name = "销售金额"
        Me.销售金额.ReadOnly = True
        Me.销售金额.Width = 78
        '
        'yuangongID
        '
        Me.yuangongID.HeaderText = "yuangongID"
        Me.yuangongID.Name = "yuangongID"
        Me.yuangongID.ReadOnly = True
        Me.yuangongID.Visible = False
        Me.yuangongID.Width = 90
        '
        '是否充值
        '
        是否充值.HeaderText = "是否充值"
        是否充值.Name = "是否充值"
        是否充值.ReadOnly = True
        '
        'ButtonX15
        '
        ButtonX15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX15.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        ButtonX15.Location = New System.Drawing.Point(890, 456)
        ButtonX15.Name = "ButtonX15"
        ButtonX15.Size = New System.Drawing.Size(95, 34)
        ButtonX15.TabIndex = 15
        ButtonX15.Text = "服务"
        ButtonX15.Visible = False
        '
        'ButtonX1
        '
        ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        ButtonX1.Enabled = False
        ButtonX1.Location = New System.Drawing.Point(656, 458)
        ButtonX1.Name = "ButtonX1"
        ButtonX1.Size = New System.Drawing.Size(148, 34)
        ButtonX1.TabIndex = 15
        ButtonX1.Text = "删除选中服务"
        '
        'ButtonX5
        '
        ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        ButtonX5.Enabled = False
        ButtonX5.Location = New System.Drawing.Point(496, 458)
        ButtonX5.Name = "ButtonX5"
        ButtonX5.Size = New System.Drawing.Size(152, 34)
        ButtonX5.TabIndex = 14
        ButtonX5.Text = "确认支付"
        '
        'PanelEx7
        '
        PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        PanelEx7.Controls.Add(xiaoshuozong)
        PanelEx7.Controls.Add(Label85)
        PanelEx7.Controls.Add(Label87)
        PanelEx7.Controls.Add(Label55)
        PanelEx7.Controls.Add(ButtonX14)
        PanelEx7.Controls.Add(Service_No2)
        PanelEx7.Controls.Add(TextBoxX4)
        PanelEx7.Controls.Add(SHOPPING_GUIDE_ID2)
        PanelEx7.Controls.Add(GET_BONUS2)
        PanelEx7.Controls.Add(Label41)
        PanelEx7.Controls.Add(KOUCHU_DEALTIME)
        PanelEx7.Controls.Add(COMMENT2)
        PanelEx7.Controls.Add(Label32)
        PanelEx7.Controls.Add(Label34)
        PanelEx7.Controls.Add(Label33)
        PanelEx7.Controls.Add(Label39)
        PanelEx7.Location = New System.Drawing.Point(274, 356)
        PanelEx7.Name = "PanelEx7"
        PanelEx7.Size = New System.Drawing.Size(732, 144)
        PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelEx7.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        PanelEx7.Style.BackColor2.Color = System.Drawing.Color.LightGray
        PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        PanelEx7.Style.GradientAngle = 90
        PanelEx7.TabIndex = 42
        '
        'xiaoshuozong
        '
        xiaoshuozong.Border.Class = "TextBoxBorder"
        xiaoshuozong.Location = New System.Drawing.Point(91, 41)
        xiaoshuozong.Name = "xiaoshuozong"
        xiaoshuozong.ReadOnly = True
        xiaoshuozong.Size = New System.Drawing.Size(57, 21)
        xiaoshuozong.TabIndex = 48
        xiaoshuozong.Text = "0"
        '
        'Label85
        '
        Label85.AutoSize = True
        Label85.Location = New System.Drawing.Point(15, 46)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(77, 12)
        Label85.TabIndex = 49
        Label85.Text = "销售总金额："
        '
        'Label87
        '
        Label87.AutoSize = True
        Label87.ForeColor = System.Drawing.Color.Red
        Label87.Location = New System.Drawing.Point(45, 84)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(509, 12)
        Label87.TabIndex = 42
        Label87.Text = "设置好服务提成后如果继续添加、删除服务项目，则所设置员工成提将会清空，需要重新设置！"
        '
        'Label55
        '
        Label55.AutoSize = True
        Label55.Location = New System.Drawing.Point(15, 67)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(353, 12)
        Label55.TabIndex = 42
        Label55.Text = "提示:按次结算：F7  订单结算：F8  按次结算：F9  开钱箱：F10"
        '
        'ButtonX14
        '
        ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        ButtonX14.Location = New System.Drawing.Point(569, 40)
        ButtonX14.Name = "ButtonX14"
        ButtonX14.Size = New System.Drawing.Size(123, 24)
        ButtonX14.TabIndex = 47
        ButtonX14.Text = "员工服务提成设置"
        '
        'Service_No2
        '
        Service_No2.Border.Class = "TextBoxBorder"
        Service_No2.Location = New System.Drawing.Point(422, 9)
        Service_No2.Name = "Service_No2"
        Service_No2.Size = New System.Drawing.Size(131, 21)
        Service_No2.TabIndex = 42
        '
        'TextBoxX4
        '
        TextBoxX4.ImeMode = System.Windows.Forms.ImeMode.Off
        TextBoxX4.Location = New System.Drawing.Point(625, 10)
        TextBoxX4.MaxLength = 50
        TextBoxX4.Name = "TextBoxX4"
        TextBoxX4.Size = New System.Drawing.Size(0, 14)
        TextBoxX4.TabIndex = 40
        '
        'SHOPPING_GUIDE_ID2
        '
        SHOPPING_GUIDE_ID2.DisplayMember = "Text"
        SHOPPING_GUIDE_ID2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        SHOPPING_GUIDE_ID2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        SHOPPING_GUIDE_ID2.FormattingEnabled = True
        SHOPPING_GUIDE_ID2.ItemHeight = 15
        SHOPPING_GUIDE_ID2.Location = New System.Drawing.Point(602, 8)
        SHOPPING_GUIDE_ID2.Name = "SHOPPING_GUIDE_ID2"
        SHOPPING_GUIDE_ID2.Size = New System.Drawing.Size(90, 21)
        SHOPPING_GUIDE_ID2.TabIndex = 12
        '
        'GET_BONUS2
        '
        GET_BONUS2.Border.Class = "TextBoxBorder"
        GET_BONUS2.Location = New System.Drawing.Point(287, 11)
        GET_BONUS2.Name = "GET_BONUS2"
        GET_BONUS2.ReadOnly = True
        GET_BONUS2.Size = New System.Drawing.Size(58, 21)
        GET_BONUS2.TabIndex = 11
        GET_BONUS2.Text = "0"
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Location = New System.Drawing.Point(355, 14)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(65, 12)
        Label41.TabIndex = 41
        Label41.Text = "服务单号："
        '
        'KOUCHU_DEALTIME
        '
        KOUCHU_DEALTIME.Border.Class = "TextBoxBorder"
        KOUCHU_DEALTIME.Location = New System.Drawing.Point(130, 10)
        KOUCHU_DEALTIME.Name = "KOUCHU_DEALTIME"
        KOUCHU_DEALTIME.ReadOnly = True
        KOUCHU_DEALTIME.Size = New System.Drawing.Size(57, 21)
        KOUCHU_DEALTIME.TabIndex = 10
        KOUCHU_DEALTIME.Text = "0"
        '
        'COMMENT2
        '
        COMMENT2.Border.Class = "TextBoxBorder"
        COMMENT2.Location = New System.Drawing.Point(219, 42)
        COMMENT2.Name = "COMMENT2"
        COMMENT2.Size = New System.Drawing.Size(334, 21)
        COMMENT2.TabIndex = 13
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Location = New System.Drawing.Point(197, 16)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(89, 12)
        Label32.TabIndex = 27
        Label32.Text = "合计获得积分："
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Location = New System.Drawing.Point(565, 13)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(41, 12)
        Label34.TabIndex = 27
        Label34.Text = "员工："
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Location = New System.Drawing.Point(156, 46)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(65, 12)
        Label33.TabIndex = 27
        Label33.Text = "消费备注："
        '
        'Label39
        '
        Label39.AutoSize = True
        Label39.Location = New System.Drawing.Point(15, 14)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(113, 12)
        Label39.TabIndex = 27
        Label39.Text = "合计扣除消费次数："
        '
        'PanelEx12
        '
        PanelEx12.CanvasColor = System.Drawing.SystemColors.Control
        PanelEx12.Controls.Add(xiaoshou)
        PanelEx12.Controls.Add(BUY_COUNT1)
        PanelEx12.Controls.Add(Label83)
        PanelEx12.Controls.Add(ButtonX6)
        PanelEx12.Controls.Add(ButtonX7)
        PanelEx12.Controls.Add(ButtonX13)
        PanelEx12.Controls.Add(Xiaofeijifen)
        PanelEx12.Controls.Add(kouchucishu)
        PanelEx12.Controls.Add(PRODUCT_NAME1)
        PanelEx12.Controls.Add(PRODUCT_NO1)
        PanelEx12.Controls.Add(Label40)
        PanelEx12.Controls.Add(Label42)
        PanelEx12.Controls.Add(Label43)
        PanelEx12.Controls.Add(Label44)
        PanelEx12.Controls.Add(Label45)
        PanelEx12.Location = New System.Drawing.Point(274, 141)
        PanelEx12.Name = "PanelEx12"
        PanelEx12.Size = New System.Drawing.Size(732, 76)
        PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelEx12.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        PanelEx12.Style.BackColor2.Color = System.Drawing.Color.LightGray
        PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        PanelEx12.Style.GradientAngle = 90
        PanelEx12.TabIndex = 43
        '
        'xiaoshou
        '
        xiaoshou.Border.Class = "TextBoxBorder"
        xiaoshou.ImeMode = System.Windows.Forms.ImeMode.Off
        xiaoshou.Location = New System.Drawing.Point(536, 40)
        xiaoshou.Name = "xiaoshou"
        xiaoshou.ReadOnly = True
        xiaoshou.Size = New System.Drawing.Size(56, 21)
        xiaoshou.TabIndex = 44
        xiaoshou.Text = "0"
        '
        'BUY_COUNT1
        '
        BUY_COUNT1.BackgroundStyle.Class = "DateTimeInputBackground"
        BUY_COUNT1.ImeMode = System.Windows.Forms.ImeMode.Off
        BUY_COUNT1.Location = New System.Drawing.Point(282, 40)
        BUY_COUNT1.Name = "BUY_COUNT1"
        BUY_COUNT1.ShowUpDown = True
        BUY_COUNT1.Size = New System.Drawing.Size(71, 21)
        BUY_COUNT1.TabIndex = 6
        BUY_COUNT1.Value = 1
        '
        'Label83
        '
        Label83.AutoSize = True
        Label83.Location = New System.Drawing.Point(475, 44)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(65, 12)
        Label83.TabIndex = 45
        Label83.Text = "销售金额："
        '
        'ButtonX6
        '
        ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        ButtonX6.Enabled = False
        ButtonX6.Location = New System.Drawing.Point(560, 11)
        ButtonX6.Name = "ButtonX6"
        ButtonX6.Size = New System.Drawing.Size(153, 21)
        ButtonX6.TabIndex = 5
        ButtonX6.Text = "加入到购买列表"
        '
        'ButtonX7
        '
        ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        ButtonX7.Enabled = False
        ButtonX7.Location = New System.Drawing.Point(404, 11)
        ButtonX7.Name = "ButtonX7"
        ButtonX7.Size = New System.Drawing.Size(150, 21)
        ButtonX7.TabIndex = 4
        ButtonX7.Text = "手工选择服务"
        '
        'ButtonX13
        '
        ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        ButtonX13.Enabled = False
        ButtonX13.Location = New System.Drawing.Point(323, 11)
        ButtonX13.Name = "ButtonX13"
        ButtonX13.Size = New System.Drawing.Size(75, 21)
        ButtonX13.TabIndex = 3
        ButtonX13.Text = "扫码"
        '
        'Xiaofeijifen
        '
        Xiaofeijifen.Border.Class = "TextBoxBorder"
        Xiaofeijifen.ImeMode = System.Windows.Forms.ImeMode.Off
        Xiaofeijifen.Location = New System.Drawing.Point(658, 41)
        Xiaofeijifen.Name = "Xiaofeijifen"
        Xiaofeijifen.ReadOnly = True
        Xiaofeijifen.Size = New System.Drawing.Size(55, 21)
        Xiaofeijifen.TabIndex = 8
        Xiaofeijifen.Text = "0"
        '
        'kouchucishu
        '
        kouchucishu.Border.Class = "TextBoxBorder"
        kouchucishu.ImeMode = System.Windows.Forms.ImeMode.Off
        kouchucishu.Location = New System.Drawing.Point(417, 40)
        kouchucishu.Name = "kouchucishu"
        kouchucishu.ReadOnly = True
        kouchucishu.Size = New System.Drawing.Size(53, 21)
        kouchucishu.TabIndex = 7
        kouchucishu.Text = "0"
        '
        'PRODUCT_NAME1
        '
        PRODUCT_NAME1.Border.Class = "TextBoxBorder"
        PRODUCT_NAME1.Location = New System.Drawing.Point(83, 40)
        PRODUCT_NAME1.Name = "PRODUCT_NAME1"
        PRODUCT_NAME1.ReadOnly = True
        PRODUCT_NAME1.Size = New System.Drawing.Size(130, 21)
        PRODUCT_NAME1.TabIndex = 5
        '
        'PRODUCT_NO1
        '
        PRODUCT_NO1.Border.Class = "TextBoxBorder"
        PRODUCT_NO1.ImeMode = System.Windows.Forms.ImeMode.Off
        PRODUCT_NO1.Location = New System.Drawing.Point(83, 11)
        PRODUCT_NO1.MaxLength = 50
        PRODUCT_NO1.Name = "PRODUCT_NO1"
        PRODUCT_NO1.Size = New System.Drawing.Size(227, 21)
        PRODUCT_NO1.TabIndex = 2
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Location = New System.Drawing.Point(598, 45)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(65, 12)
        Label40.TabIndex = 27
        Label40.Text = "消费积分："
        '
        'Label42
        '
        Label42.AutoSize = True
        Label42.Location = New System.Drawing.Point(356, 44)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(65, 12)
        Label42.TabIndex = 27
        Label42.Text = "扣除次数："
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Location = New System.Drawing.Point(219, 44)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(65, 12)
        Label43.TabIndex = 27
        Label43.Text = "购买数量："
        '
        'Label44
        '
        Label44.AutoSize = True
        Label44.Location = New System.Drawing.Point(15, 44)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(65, 12)
        Label44.TabIndex = 27
        Label44.Text = "服务名称："
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.Location = New System.Drawing.Point(15, 15)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(65, 12)
        Label45.TabIndex = 27
        Label45.Text = "服务编号："
        '
        'Consume_MemberInfo3
        '
        Consume_MemberInfo3.Location = New System.Drawing.Point(274, 11)
        Consume_MemberInfo3.Name = "Consume_MemberInfo3"
        Consume_MemberInfo3.Size = New System.Drawing.Size(732, 131)
        Consume_MemberInfo3.TabIndex = 37
        '
        'Consume_Search3
        '
        Consume_Search3.Location = New System.Drawing.Point(7, 10)
        Consume_Search3.Name = "Consume_Search3"
        Consume_Search3.Size = New System.Drawing.Size(261, 489)
        Consume_Search3.TabIndex = 1
        '
        'TabItem3
        '
        TabItem3.AttachedControl = Me.TabControlPanel3
        TabItem3.Name = "TabItem3"
        TabItem3.Text = "按次结算"
        TabItem3.Tooltip = "按次数消费"
        '
        'TabControlPanel2
        '
        TabControlPanel2.Controls.Add(Me.PanelEx9)
        TabControlPanel2.Controls.Add(Me.PanelEx2)
        TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        TabControlPanel2.Location = New System.Drawing.Point(0, 25)
        TabControlPanel2.Name = "TabControlPanel2"
        TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        TabControlPanel2.Size = New System.Drawing.Size(1020, 545)
        TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(232, Byte), Integer))
        TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.White
        TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(153, Byte), Integer))
        TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabControlPanel2.Style.GradientAngle = 90
        TabControlPanel2.TabIndex = 2
        TabControlPanel2.TabItem = Me.TabItem2
        '
        'PanelEx9
        '
        PanelEx9.AutoScroll = True
        PanelEx9.AutoSize = True
        PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        PanelEx9.Controls.Add(DataGridViewX2)
        PanelEx9.Controls.Add(yingcang_total)
        PanelEx9.Controls.Add(ButtonX8)
        PanelEx9.Controls.Add(ButtonX12)
        PanelEx9.Controls.Add(PanelEx10)
        PanelEx9.Controls.Add(PanelEx11)
        PanelEx9.Controls.Add(Consume_MemberInfo4)
        PanelEx9.Controls.Add(Consume_Search4)
        PanelEx9.Dock = System.Windows.Forms.DockStyle.Fill
        PanelEx9.Location = New System.Drawing.Point(1, 1)
        PanelEx9.Name = "PanelEx9"
        PanelEx9.Size = New System.Drawing.Size(1018, 543)
        PanelEx9.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelEx9.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        PanelEx9.Style.BackColor2.Color = System.Drawing.Color.Silver
        PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        PanelEx9.Style.BorderColor.Color = System.Drawing.Color.WhiteSmoke
        PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        PanelEx9.Style.GradientAngle = 90
        PanelEx9.TabIndex = 2
        '
        'DataGridViewX2
        '
        DataGridViewX2.AllowUserToAddRows = False
        DataGridViewX2.BackgroundColor = System.Drawing.Color.White
        DataGridViewX2.CausesValidation = False
        DataGridViewX2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewX2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {商品编号, 商品名称, 商品分类, 原始价格, 最终单价, [DataGridViewTextBoxColumn], 总价格, [DataGridViewTextBoxColumn10], [DataGridViewButtonColumn1], [Column9], [Column1], [Column2], [DataGridViewTextBoxColumn13], [Column5]})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewX2.DefaultCellStyle = DataGridViewCellStyle16
        DataGridViewX2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        DataGridViewX2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        DataGridViewX2.Location = New System.Drawing.Point(277, 206)
        DataGridViewX2.MultiSelect = False
        DataGridViewX2.Name = "DataGridViewX2"
        DataGridViewX2.ReadOnly = True
        DataGridViewX2.RowHeadersWidth = 20
        DataGridViewX2.RowTemplate.Height = 23
        DataGridViewX2.Size = New System.Drawing.Size(732, 148)
        DataGridViewX2.TabIndex = 52
        '
        '商品编号
        '
        商品编号.FillWeight = 98.01685!
        商品编号.HeaderText = "商品编号"
        商品编号.Name = "商品编号"
        商品编号.ReadOnly = True
        商品编号.Width = 78
        '
        '商品名称
        '
        商品名称.HeaderText = "商品名称"
        商品名称.Name = "商品名称"
        商品名称.ReadOnly = True
        '
        '商品分类
        '
        商品分类.HeaderText = "商品分类"
        商品分类.Name = "商品分类"
        商品分类.ReadOnly = True
        '
        '原始价格
        '
        原始价格.HeaderText = "原始价格"
        原始价格.Name = "原始价格"
        原始价格.ReadOnly = True
        原始价格.Width = 78
        '
        '最终单价
        '
        最终单价.HeaderText = "最终单价"
        最终单价.Name = "最终单价"
        最终单价.ReadOnly = True
        最终单价.Width = 78
        '
        'DataGridViewTextBoxColumn
        '
        DataGridViewTextBoxColumn.HeaderText = "数量"
        DataGridViewTextBoxColumn.Name = "DataGridViewTextBoxColumn"
        DataGridViewTextBoxColumn.ReadOnly = True
        DataGridViewTextBoxColumn.Width = 52
        '
        '总价格
        '
        总价格.HeaderText = "总价格"
        总价格.Name = "总价格"
        总价格.ReadOnly = True
        总价格.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewTextBoxColumn10.HeaderText = "员工名称"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.ReadOnly = True
        DataGridViewTextBoxColumn10.Width = 78
        '
        'DataGridViewButtonColumn1
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.NullValue = "单击选择"
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewButtonColumn1.DefaultCellStyle = DataGridViewCellStyle17
        DataGridViewButtonColumn1.FillWeight = 97.42754!
        DataGridViewButtonColumn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        DataGridViewButtonColumn1.HeaderText = "员工"
        DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        DataGridViewButtonColumn1.ReadOnly = True
        DataGridViewButtonColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewButtonColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        DataGridViewButtonColumn1.Width = 55
        '
        'Column9
        '
        Column9.HeaderText = "Column9"
        Column9.Name = "Column9"
        Column9.ReadOnly = True
        Column9.Visible = False
        '
        'Column1
        '
        Column1.HeaderText = "Column1"
        Column1.Name = "Column1"
        Column1.ReadOnly = True
        Column1.Visible = False
        '
        'Column2
        '
        Column2.HeaderText = "Column2"
        Column2.Name = "Column2"
        Column2.ReadOnly = True
        Column2.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewTextBoxColumn13.HeaderText = "yuangongID"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.ReadOnly = True
        DataGridViewTextBoxColumn13.Visible = False
        '
        'Column5
        '
        Column5.HeaderText = "Column5"
        Column5.Name = "Column5"
        Column5.ReadOnly = True
        Column5.Visible = False
        '
        'yingcang_total
        '
        yingcang_total.Border.Class = "TextBoxBorder"
        yingcang_total.Location = New System.Drawing.Point(298, 477)
        yingcang_total.Name = "yingcang_total"
        yingcang_total.ReadOnly = True
        yingcang_total.Size = New System.Drawing.Size(57, 21)
        yingcang_total.TabIndex = 11
        yingcang_total.Text = "0.00"
    End Sub

End Class
