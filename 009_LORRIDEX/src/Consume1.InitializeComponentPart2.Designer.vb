Partial Class Consume1
    Inherits System.Windows.Forms.Form

    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label79.Location = New System.Drawing.Point(9, 44)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(65, 12)
        Me.Label79.TabIndex = 27
        Me.Label79.Text = "商品名称："
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(9, 13)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(95, 12)
        Me.Label80.TabIndex = 27
        Me.Label80.Text = "商品编号/条码："
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Location = New System.Drawing.Point(497, 186)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.ReadOnly = True
        Me.TextBoxX3.Size = New System.Drawing.Size(57, 21)
        Me.TextBoxX3.TabIndex = 32
        Me.TextBoxX3.Text = "0.00"
        '
        'youhui1
        '
        Me.youhui1.Border.Class = "TextBoxBorder"
        Me.youhui1.Location = New System.Drawing.Point(355, 187)
        Me.youhui1.Name = "youhui1"
        Me.youhui1.ReadOnly = True
        Me.youhui1.Size = New System.Drawing.Size(58, 21)
        Me.youhui1.TabIndex = 31
        Me.youhui1.Text = "0.00"
        '
        'shifu1
        '
        Me.shifu1.Border.Class = "TextBoxBorder"
        Me.shifu1.Location = New System.Drawing.Point(213, 187)
        Me.shifu1.Name = "shifu1"
        Me.shifu1.ReadOnly = True
        Me.shifu1.Size = New System.Drawing.Size(57, 21)
        Me.shifu1.TabIndex = 30
        Me.shifu1.Text = "0.00"
        '
        'yingfu1
        '
        Me.yingfu1.Border.Class = "TextBoxBorder"
        Me.yingfu1.Location = New System.Drawing.Point(70, 186)
        Me.yingfu1.Name = "yingfu1"
        Me.yingfu1.ReadOnly = True
        Me.yingfu1.Size = New System.Drawing.Size(57, 21)
        Me.yingfu1.TabIndex = 29
        Me.yingfu1.Text = "0.00"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(430, 191)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(65, 12)
        Me.Label56.TabIndex = 35
        Me.Label56.Text = "扣减积分："
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(287, 192)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(65, 12)
        Me.Label57.TabIndex = 36
        Me.Label57.Text = "优惠金额："
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(146, 192)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(65, 12)
        Me.Label58.TabIndex = 33
        Me.Label58.Text = "实退金额："
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(3, 189)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(65, 12)
        Me.Label59.TabIndex = 34
        Me.Label59.Text = "应退金额："
        '
        'ListViewEx3
        '
        Me.ListViewEx3.Border.Class = "ListViewBorder"
        Me.ListViewEx3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader24, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader28})
        Me.ListViewEx3.FullRowSelect = True
        Me.ListViewEx3.GridLines = True
        Me.ListViewEx3.Location = New System.Drawing.Point(3, 72)
        Me.ListViewEx3.MultiSelect = False
        Me.ListViewEx3.Name = "ListViewEx3"
        Me.ListViewEx3.Size = New System.Drawing.Size(695, 109)
        Me.ListViewEx3.TabIndex = 28
        Me.ListViewEx3.UseCompatibleStateImageBehavior = False
        Me.ListViewEx3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "退货编号"
        Me.ColumnHeader18.Width = 100
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "退货名称"
        Me.ColumnHeader19.Width = 140
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "产品分类"
        Me.ColumnHeader24.Width = 100
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "销售价格"
        Me.ColumnHeader20.Width = 65
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "购买价格"
        Me.ColumnHeader21.Width = 80
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "数量"
        Me.ColumnHeader22.Width = 70
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "总价格"
        Me.ColumnHeader23.Width = 100
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Width = 0
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Width = 0
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Width = 0
        '
        'Consume_MemberInfo5
        '
        Me.Consume_MemberInfo5.Location = New System.Drawing.Point(274, 10)
        Me.Consume_MemberInfo5.Name = "Consume_MemberInfo5"
        Me.Consume_MemberInfo5.Size = New System.Drawing.Size(729, 128)
        Me.Consume_MemberInfo5.TabIndex = 38
        '
        'Consume_Search5
        '
        Me.Consume_Search5.Location = New System.Drawing.Point(8, 10)
        Me.Consume_Search5.Name = "Consume_Search5"
        Me.Consume_Search5.Size = New System.Drawing.Size(260, 523)
        Me.Consume_Search5.TabIndex = 28
        '
        'PanelEx16
        '
        Me.PanelEx16.AutoScroll = True
        Me.PanelEx16.AutoSize = True
        Me.PanelEx16.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx16.Controls.Add(Me.tichen_total)
        Me.PanelEx16.Controls.Add(Me.PRODUCT_INFO)
        Me.PanelEx16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx16.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx16.Name = "PanelEx16"
        Me.PanelEx16.Size = New System.Drawing.Size(1008, 544)
        Me.PanelEx16.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx16.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx16.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.PanelEx16.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx16.Style.BorderColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx16.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx16.Style.GradientAngle = 90
        Me.PanelEx16.TabIndex = 41
        '
        'tichen_total
        '
        Me.tichen_total.Location = New System.Drawing.Point(230, 519)
        Me.tichen_total.Name = "tichen_total"
        Me.tichen_total.ReadOnly = True
        Me.tichen_total.Size = New System.Drawing.Size(57, 21)
        Me.tichen_total.TabIndex = 43
        Me.tichen_total.Text = "0.00"
        Me.tichen_total.Visible = False
        '
        'PRODUCT_INFO
        '
        Me.PRODUCT_INFO.Border.Class = "TextBoxBorder"
        Me.PRODUCT_INFO.Location = New System.Drawing.Point(162, 519)
        Me.PRODUCT_INFO.Name = "PRODUCT_INFO"
        Me.PRODUCT_INFO.ReadOnly = True
        Me.PRODUCT_INFO.Size = New System.Drawing.Size(53, 21)
        Me.PRODUCT_INFO.TabIndex = 30
        Me.PRODUCT_INFO.Visible = False
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "退货/换货"
        Me.TabItem4.Tooltip = "对顾客不满意的产品进行退换货"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.PanelEx5)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1010, 546)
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
        Me.PanelEx5.Controls.Add(Me.DataGridViewX1)
        Me.PanelEx5.Controls.Add(Me.ButtonX15)
        Me.PanelEx5.Controls.Add(Me.ButtonX1)
        Me.PanelEx5.Controls.Add(Me.ButtonX5)
        Me.PanelEx5.Controls.Add(Me.PanelEx7)
        Me.PanelEx5.Controls.Add(Me.PanelEx12)
        Me.PanelEx5.Controls.Add(Me.Consume_MemberInfo3)
        Me.PanelEx5.Controls.Add(Me.Consume_Search3)
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(1008, 544)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 1
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToResizeRows = False
        Me.DataGridViewX1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewX1.CausesValidation = False
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.Column4, Me.服务编号, Me.服务名称, Me.服务分类, Me.扣次数, Me.数量, Me.消费积分, Me.扣总次数, Me.员工名称, Me.员工, Me.总积分, Me.销售金额, Me.yuangongID, Me.是否充值})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewX1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(272, 209)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersWidth = 20
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.Size = New System.Drawing.Size(732, 178)
        Me.DataGridViewX1.TabIndex = 51
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.Visible = False
        Me.Column3.Width = 72
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        Me.Column4.Width = 72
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
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.NullValue = "单击选择"
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        Me.员工.DefaultCellStyle = DataGridViewCellStyle9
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
        Me.是否充值.HeaderText = "是否充值"
        Me.是否充值.Name = "是否充值"
        Me.是否充值.ReadOnly = True
        '
        'ButtonX15
        '
        Me.ButtonX15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX15.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX15.Location = New System.Drawing.Point(890, 488)
        Me.ButtonX15.Name = "ButtonX15"
        Me.ButtonX15.Size = New System.Drawing.Size(95, 34)
        Me.ButtonX15.TabIndex = 15
        Me.ButtonX15.Text = "服务"
        Me.ButtonX15.Visible = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX1.Enabled = False
        Me.ButtonX1.Location = New System.Drawing.Point(654, 490)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(148, 34)
        Me.ButtonX1.TabIndex = 15
        Me.ButtonX1.Text = "删除选中服务"
        '
        'ButtonX5
        '
        Me.ButtonX5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX5.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX5.Enabled = False
        Me.ButtonX5.Location = New System.Drawing.Point(494, 490)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(152, 34)
        Me.ButtonX5.TabIndex = 14
        Me.ButtonX5.Text = "确认支付"
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.Controls.Add(Me.TextBox1)
        Me.PanelEx7.Controls.Add(Me.xiaoshuozong)
        Me.PanelEx7.Controls.Add(Me.Label85)
        Me.PanelEx7.Controls.Add(Me.Label87)
        Me.PanelEx7.Controls.Add(Me.Label55)
        Me.PanelEx7.Controls.Add(Me.ButtonX14)
        Me.PanelEx7.Controls.Add(Me.Service_No2)
        Me.PanelEx7.Controls.Add(Me.TextBoxX4)
        Me.PanelEx7.Controls.Add(Me.SHOPPING_GUIDE_ID2)
        Me.PanelEx7.Controls.Add(Me.GET_BONUS2)
        Me.PanelEx7.Controls.Add(Me.Label41)
        Me.PanelEx7.Controls.Add(Me.KOUCHU_DEALTIME)
        Me.PanelEx7.Controls.Add(Me.COMMENT2)
        Me.PanelEx7.Controls.Add(Me.Label32)
        Me.PanelEx7.Controls.Add(Me.Label34)
        Me.PanelEx7.Controls.Add(Me.Label33)
        Me.PanelEx7.Controls.Add(Me.Label39)
        Me.PanelEx7.Location = New System.Drawing.Point(272, 383)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(732, 154)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 42
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(17, 113)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(55, 21)
        Me.TextBox1.TabIndex = 52
        Me.TextBox1.Text = "0"
        Me.TextBox1.Visible = False
        '
        'xiaoshuozong
        '
        Me.xiaoshuozong.Border.Class = "TextBoxBorder"
        Me.xiaoshuozong.Location = New System.Drawing.Point(91, 41)
        Me.xiaoshuozong.Name = "xiaoshuozong"
        Me.xiaoshuozong.ReadOnly = True
        Me.xiaoshuozong.Size = New System.Drawing.Size(57, 21)
        Me.xiaoshuozong.TabIndex = 48
        Me.xiaoshuozong.Text = "0"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(15, 46)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(77, 12)
        Me.Label85.TabIndex = 49
        Me.Label85.Text = "销售总金额："
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.Color.Red
        Me.Label87.Location = New System.Drawing.Point(45, 84)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(509, 12)
        Me.Label87.TabIndex = 42
        Me.Label87.Text = "设置好服务提成后如果继续添加、删除服务项目，则所设置员工成提将会清空，需要重新设置！"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(15, 67)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(353, 12)
        Me.Label55.TabIndex = 42
        Me.Label55.Text = "提示:按次结算：F7  订单结算：F8  按次结算：F9  开钱箱：F10"
        '
        'ButtonX14
        '
        Me.ButtonX14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX14.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX14.Location = New System.Drawing.Point(569, 40)
        Me.ButtonX14.Name = "ButtonX14"
        Me.ButtonX14.Size = New System.Drawing.Size(123, 24)
        Me.ButtonX14.TabIndex = 47
        Me.ButtonX14.Text = "员工服务提成设置"
        '
        'Service_No2
        '
        Me.Service_No2.Border.Class = "TextBoxBorder"
        Me.Service_No2.Location = New System.Drawing.Point(422, 9)
        Me.Service_No2.Name = "Service_No2"
        Me.Service_No2.Size = New System.Drawing.Size(131, 21)
        Me.Service_No2.TabIndex = 42
        '
        'TextBoxX4
        '
        Me.TextBoxX4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX4.Location = New System.Drawing.Point(625, 10)
        Me.TextBoxX4.MaxLength = 50
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(0, 14)
        Me.TextBoxX4.TabIndex = 40
        '
        'SHOPPING_GUIDE_ID2
        '
        Me.SHOPPING_GUIDE_ID2.DisplayMember = "Text"
        Me.SHOPPING_GUIDE_ID2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SHOPPING_GUIDE_ID2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SHOPPING_GUIDE_ID2.FormattingEnabled = True
        Me.SHOPPING_GUIDE_ID2.ItemHeight = 15
        Me.SHOPPING_GUIDE_ID2.Location = New System.Drawing.Point(602, 8)
        Me.SHOPPING_GUIDE_ID2.Name = "SHOPPING_GUIDE_ID2"
        Me.SHOPPING_GUIDE_ID2.Size = New System.Drawing.Size(90, 21)
        Me.SHOPPING_GUIDE_ID2.TabIndex = 12
        '
        'GET_BONUS2
        '
        Me.GET_BONUS2.Border.Class = "TextBoxBorder"
        Me.GET_BONUS2.Location = New System.Drawing.Point(287, 11)
        Me.GET_BONUS2.Name = "GET_BONUS2"
        Me.GET_BONUS2.ReadOnly = True
        Me.GET_BONUS2.Size = New System.Drawing.Size(58, 21)
        Me.GET_BONUS2.TabIndex = 11
        Me.GET_BONUS2.Text = "0"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(355, 14)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(65, 12)
        Me.Label41.TabIndex = 41
        Me.Label41.Text = "服务单号："
        '
        'KOUCHU_DEALTIME
        '
        Me.KOUCHU_DEALTIME.Border.Class = "TextBoxBorder"
        Me.KOUCHU_DEALTIME.Location = New System.Drawing.Point(130, 10)
        Me.KOUCHU_DEALTIME.Name = "KOUCHU_DEALTIME"
        Me.KOUCHU_DEALTIME.ReadOnly = True
        Me.KOUCHU_DEALTIME.Size = New System.Drawing.Size(57, 21)
        Me.KOUCHU_DEALTIME.TabIndex = 10
        Me.KOUCHU_DEALTIME.Text = "0"
        '
        'COMMENT2
        '
        Me.COMMENT2.Border.Class = "TextBoxBorder"
        Me.COMMENT2.Location = New System.Drawing.Point(219, 42)
        Me.COMMENT2.Name = "COMMENT2"
        Me.COMMENT2.Size = New System.Drawing.Size(334, 21)
        Me.COMMENT2.TabIndex = 13
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(197, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(89, 12)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "合计获得积分："
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(565, 13)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 27
        Me.Label34.Text = "员工："
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(156, 46)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 12)
        Me.Label33.TabIndex = 27
        Me.Label33.Text = "消费备注："
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(15, 14)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(113, 12)
        Me.Label39.TabIndex = 27
        Me.Label39.Text = "合计扣除消费次数："
        '
        'PanelEx12
        '
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx12.Controls.Add(Me.xiaoshou)
        Me.PanelEx12.Controls.Add(Me.BUY_COUNT1)
        Me.PanelEx12.Controls.Add(Me.Label83)
        Me.PanelEx12.Controls.Add(Me.ButtonX6)
        Me.PanelEx12.Controls.Add(Me.ButtonX7)
        Me.PanelEx12.Controls.Add(Me.ButtonX13)
        Me.PanelEx12.Controls.Add(Me.Xiaofeijifen)
        Me.PanelEx12.Controls.Add(Me.kouchucishu)
        Me.PanelEx12.Controls.Add(Me.PRODUCT_NAME1)
        Me.PanelEx12.Controls.Add(Me.PRODUCT_NO1)
        Me.PanelEx12.Controls.Add(Me.Label40)
        Me.PanelEx12.Controls.Add(Me.Label42)
        Me.PanelEx12.Controls.Add(Me.Label43)
        Me.PanelEx12.Controls.Add(Me.Label44)
        Me.PanelEx12.Controls.Add(Me.Label45)
        Me.PanelEx12.Location = New System.Drawing.Point(272, 141)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(732, 76)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 43
        '
        'xiaoshou
        '
        Me.xiaoshou.Border.Class = "TextBoxBorder"
        Me.xiaoshou.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.xiaoshou.Location = New System.Drawing.Point(536, 40)
        Me.xiaoshou.Name = "xiaoshou"
        Me.xiaoshou.ReadOnly = True
        Me.xiaoshou.Size = New System.Drawing.Size(56, 21)
        Me.xiaoshou.TabIndex = 44
        Me.xiaoshou.Text = "0"
        '
        'BUY_COUNT1
        '
        Me.BUY_COUNT1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.BUY_COUNT1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BUY_COUNT1.Location = New System.Drawing.Point(282, 40)
        Me.BUY_COUNT1.Name = "BUY_COUNT1"
        Me.BUY_COUNT1.ShowUpDown = True
        Me.BUY_COUNT1.Size = New System.Drawing.Size(71, 21)
        Me.BUY_COUNT1.TabIndex = 6
        Me.BUY_COUNT1.Value = 1
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(475, 44)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(65, 12)
        Me.Label83.TabIndex = 45
        Me.Label83.Text = "销售金额："
        '
        'ButtonX6
        '
        Me.ButtonX6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX6.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX6.Enabled = False
        Me.ButtonX6.Location = New System.Drawing.Point(560, 11)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(153, 21)
        Me.ButtonX6.TabIndex = 5
        Me.ButtonX6.Text = "加入到购买列表"
        '
        'ButtonX7
        '
        Me.ButtonX7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX7.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX7.Enabled = False
        Me.ButtonX7.Location = New System.Drawing.Point(404, 11)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(150, 21)
        Me.ButtonX7.TabIndex = 4
        Me.ButtonX7.Text = "手工选择服务"
        '
        'ButtonX13
        '
        Me.ButtonX13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX13.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX13.Enabled = False
        Me.ButtonX13.Location = New System.Drawing.Point(323, 11)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(75, 21)
        Me.ButtonX13.TabIndex = 3
        Me.ButtonX13.Text = "扫码"
        '
        'Xiaofeijifen
        '
        Me.Xiaofeijifen.Border.Class = "TextBoxBorder"
        Me.Xiaofeijifen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Xiaofeijifen.Location = New System.Drawing.Point(658, 41)
        Me.Xiaofeijifen.Name = "Xiaofeijifen"
        Me.Xiaofeijifen.ReadOnly = True
        Me.Xiaofeijifen.Size = New System.Drawing.Size(55, 21)
        Me.Xiaofeijifen.TabIndex = 8
        Me.Xiaofeijifen.Text = "0"
        '
        'kouchucishu
        '
        Me.kouchucishu.Border.Class = "TextBoxBorder"
        Me.kouchucishu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.kouchucishu.Location = New System.Drawing.Point(417, 40)
        Me.kouchucishu.Name = "kouchucishu"
        Me.kouchucishu.ReadOnly = True
        Me.kouchucishu.Size = New System.Drawing.Size(53, 21)
        Me.kouchucishu.TabIndex = 7
        Me.kouchucishu.Text = "0"
        '
        'PRODUCT_NAME1
        '
        Me.PRODUCT_NAME1.Border.Class = "TextBoxBorder"
        Me.PRODUCT_NAME1.Location = New System.Drawing.Point(83, 40)
        Me.PRODUCT_NAME1.Name = "PRODUCT_NAME1"
        Me.PRODUCT_NAME1.ReadOnly = True
        Me.PRODUCT_NAME1.Size = New System.Drawing.Size(130, 21)
        Me.PRODUCT_NAME1.TabIndex = 5
        '
        'PRODUCT_NO1
        '
        Me.PRODUCT_NO1.Border.Class = "TextBoxBorder"
        Me.PRODUCT_NO1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PRODUCT_NO1.Location = New System.Drawing.Point(83, 11)
        Me.PRODUCT_NO1.MaxLength = 50
        Me.PRODUCT_NO1.Name = "PRODUCT_NO1"
        Me.PRODUCT_NO1.Size = New System.Drawing.Size(227, 21)
        Me.PRODUCT_NO1.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(598, 45)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(65, 12)
        Me.Label40.TabIndex = 27
        Me.Label40.Text = "消费积分："
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(356, 44)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 12)
        Me.Label42.TabIndex = 27
        Me.Label42.Text = "扣除次数："
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(219, 44)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 12)
        Me.Label43.TabIndex = 27
        Me.Label43.Text = "购买数量："
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(15, 44)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(65, 12)
        Me.Label44.TabIndex = 27
        Me.Label44.Text = "服务名称："
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(15, 15)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(65, 12)
        Me.Label45.TabIndex = 27
        Me.Label45.Text = "服务编号："
        '
        'Consume_MemberInfo3
        '
        Me.Consume_MemberInfo3.Location = New System.Drawing.Point(272, 11)
        Me.Consume_MemberInfo3.Name = "Consume_MemberInfo3"
        Me.Consume_MemberInfo3.Size = New System.Drawing.Size(732, 131)
        Me.Consume_MemberInfo3.TabIndex = 37
        '
        'Consume_Search3
        '
        Me.Consume_Search3.Location = New System.Drawing.Point(5, 10)
        Me.Consume_Search3.Name = "Consume_Search3"
        Me.Consume_Search3.Size = New System.Drawing.Size(261, 528)
        Me.Consume_Search3.TabIndex = 1
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "按次结算"
        Me.TabItem3.Tooltip = "按次数消费"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.PanelEx9)
        Me.TabControlPanel2.Controls.Add(Me.PanelEx2)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1010, 546)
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
        'PanelEx9
        '
        Me.PanelEx9.AutoScroll = True
        Me.PanelEx9.AutoSize = True
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx9.Controls.Add(Me.DataGridViewX2)
        Me.PanelEx9.Controls.Add(Me.yingcang_total)
        Me.PanelEx9.Controls.Add(Me.ButtonX8)
        Me.PanelEx9.Controls.Add(Me.ButtonX12)
        Me.PanelEx9.Controls.Add(Me.PanelEx10)
        Me.PanelEx9.Controls.Add(Me.PanelEx11)
        Me.PanelEx9.Controls.Add(Me.Consume_MemberInfo4)
        Me.PanelEx9.Controls.Add(Me.Consume_Search4)
        Me.PanelEx9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx9.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(1008, 544)
        Me.PanelEx9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx9.Style.BorderColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.TabIndex = 2
        '
        'DataGridViewX2
        '
        Me.DataGridViewX2.AllowUserToAddRows = False
        Me.DataGridViewX2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewX2.CausesValidation = False
        Me.DataGridViewX2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.商品编号, Me.商品名称, Me.商品分类, Me.原始价格, Me.最终单价, Me.DataGridViewTextBoxColumn, Me.总价格, Me.DataGridViewTextBoxColumn10, Me.DataGridViewButtonColumn1, Me.Column9, Me.Column1, Me.Column2, Me.DataGridViewTextBoxColumn13, Me.Column5})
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
        Me.DataGridViewX2.Location = New System.Drawing.Point(272, 206)
        Me.DataGridViewX2.MultiSelect = False
        Me.DataGridViewX2.Name = "DataGridViewX2"
        Me.DataGridViewX2.ReadOnly = True
        Me.DataGridViewX2.RowHeadersWidth = 20
        Me.DataGridViewX2.RowTemplate.Height = 23
        Me.DataGridViewX2.Size = New System.Drawing.Size(732, 170)
        Me.DataGridViewX2.TabIndex = 52
        '
        '商品编号
        '
        Me.商品编号.FillWeight = 98.01685!
        Me.商品编号.HeaderText = "商品编号"
        Me.商品编号.Name = "商品编号"
        Me.商品编号.ReadOnly = True
        Me.商品编号.Width = 78
        '
        '商品名称
        '
        Me.商品名称.HeaderText = "商品名称"
        Me.商品名称.Name = "商品名称"
        Me.商品名称.ReadOnly = True
        '
        '商品分类
        '
        Me.商品分类.HeaderText = "商品分类"
        Me.商品分类.Name = "商品分类"
        Me.商品分类.ReadOnly = True
        '
        '原始价格
        '
        Me.原始价格.HeaderText = "原始价格"
        Me.原始价格.Name = "原始价格"
        Me.原始价格.ReadOnly = True
        Me.原始价格.Width = 78
        '
        '最终单价
        '
        Me.最终单价.HeaderText = "最终单价"
        Me.最终单价.Name = "最终单价"
        Me.最终单价.ReadOnly = True
        Me.最终单价.Width = 78
        '
        'DataGridViewTextBoxColumn
        '
        Me.DataGridViewTextBoxColumn.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn.Name = "DataGridViewTextBoxColumn"
        Me.DataGridViewTextBoxColumn.ReadOnly = True
        Me.DataGridViewTextBoxColumn.Width = 52
        '
        '总价格
        '
        Me.总价格.HeaderText = "总价格"
        Me.总价格.Name = "总价格"
        Me.总价格.ReadOnly = True
        Me.总价格.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "员工名称"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 78
        '
        'DataGridViewButtonColumn1
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.NullValue = "单击选择"
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewButtonColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewButtonColumn1.FillWeight = 97.42754!
        Me.DataGridViewButtonColumn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DataGridViewButtonColumn1.HeaderText = "员工"
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewButtonColumn1.Width = 55
        '
        'Column9
        '
        Me.Column9.HeaderText = "Column9"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Visible = False
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "yuangongID"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Visible = False
        '
        'yingcang_total
        '
        Me.yingcang_total.Border.Class = "TextBoxBorder"
        Me.yingcang_total.Location = New System.Drawing.Point(285, 497)
        Me.yingcang_total.Name = "yingcang_total"
        Me.yingcang_total.ReadOnly = True
        Me.yingcang_total.Size = New System.Drawing.Size(57, 21)
        Me.yingcang_total.TabIndex = 11
        Me.yingcang_total.Text = "0.00"
        Me.yingcang_total.Visible = False
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX8.Enabled = False
        Me.ButtonX8.Location = New System.Drawing.Point(659, 487)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(150, 35)
        Me.ButtonX8.TabIndex = 17
        Me.ButtonX8.Text = "删除选中商品"
        '
        'ButtonX12
        '
        Me.ButtonX12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX12.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX12.Enabled = False
        Me.ButtonX12.Location = New System.Drawing.Point(499, 487)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(154, 35)
    End Sub
End Class
