Partial Class Consume1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'ButtonX12
        '
        Me.ButtonX12.TabIndex = 16
        Me.ButtonX12.Text = "确认支付"
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.Controls.Add(Me.gudingzhekou)
        Me.PanelEx10.Controls.Add(Me.Label91)
        Me.PanelEx10.Controls.Add(Me.Label88)
        Me.PanelEx10.Controls.Add(Me.Label89)
        Me.PanelEx10.Controls.Add(Me.MEMBER_ID1)
        Me.PanelEx10.Controls.Add(Me.ButtonX18)
        Me.PanelEx10.Controls.Add(Me.ButtonX17)
        Me.PanelEx10.Controls.Add(Me.MEMBER_NO)
        Me.PanelEx10.Controls.Add(Me.MEMBER_NAME)
        Me.PanelEx10.Controls.Add(Me.Label54)
        Me.PanelEx10.Controls.Add(Me.Service_No1)
        Me.PanelEx10.Controls.Add(Me.TextBoxX2)
        Me.PanelEx10.Controls.Add(Me.Label38)
        Me.PanelEx10.Controls.Add(Me.SHOPPING_GUIDE_ID1)
        Me.PanelEx10.Controls.Add(Me.GET_BONUS1)
        Me.PanelEx10.Controls.Add(Me.YOUHUI_MONEY1)
        Me.PanelEx10.Controls.Add(Me.SHISHOU_MONEY1)
        Me.PanelEx10.Controls.Add(Me.COMMENT1)
        Me.PanelEx10.Controls.Add(Me.YINGSHOU_MONEY1)
        Me.PanelEx10.Controls.Add(Me.Label48)
        Me.PanelEx10.Controls.Add(Me.Label49)
        Me.PanelEx10.Controls.Add(Me.Label72)
        Me.PanelEx10.Controls.Add(Me.Label50)
        Me.PanelEx10.Controls.Add(Me.Label51)
        Me.PanelEx10.Controls.Add(Me.Label52)
        Me.PanelEx10.Controls.Add(Me.Label53)
        Me.PanelEx10.Location = New System.Drawing.Point(272, 368)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(732, 166)
        Me.PanelEx10.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.TabIndex = 38
        '
        'gudingzhekou
        '
        '
        '
        '
        Me.gudingzhekou.Border.Class = "TextBoxBorder"
        Me.gudingzhekou.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gudingzhekou.Location = New System.Drawing.Point(80, 38)
        Me.gudingzhekou.Name = "gudingzhekou"
        Me.gudingzhekou.ReadOnly = True
        Me.gudingzhekou.Size = New System.Drawing.Size(42, 21)
        Me.gudingzhekou.TabIndex = 53
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label91.Location = New System.Drawing.Point(127, 42)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(29, 12)
        Me.Label91.TabIndex = 49
        Me.Label91.Text = "修改"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.Red
        Me.Label88.Location = New System.Drawing.Point(436, 89)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(137, 12)
        Me.Label88.TabIndex = 45
        Me.Label88.Text = "该笔金额按常规模式结算"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(19, 42)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(65, 12)
        Me.Label89.TabIndex = 47
        Me.Label89.Text = "固定折扣："
        '
        'MEMBER_ID1
        '
        '
        '
        '
        Me.MEMBER_ID1.Border.Class = "TextBoxBorder"
        Me.MEMBER_ID1.Location = New System.Drawing.Point(131, 130)
        Me.MEMBER_ID1.Name = "MEMBER_ID1"
        Me.MEMBER_ID1.ReadOnly = True
        Me.MEMBER_ID1.Size = New System.Drawing.Size(57, 21)
        Me.MEMBER_ID1.TabIndex = 44
        Me.MEMBER_ID1.Visible = False
        '
        'ButtonX18
        '
        Me.ButtonX18.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX18.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX18.Location = New System.Drawing.Point(582, 68)
        Me.ButtonX18.Name = "ButtonX18"
        Me.ButtonX18.Size = New System.Drawing.Size(131, 25)
        Me.ButtonX18.TabIndex = 40
        Me.ButtonX18.Text = "删除转介绍会员"
        '
        'ButtonX17
        '
        Me.ButtonX17.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX17.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX17.Enabled = False
        Me.ButtonX17.Location = New System.Drawing.Point(582, 38)
        Me.ButtonX17.Name = "ButtonX17"
        Me.ButtonX17.Size = New System.Drawing.Size(131, 25)
        Me.ButtonX17.TabIndex = 39
        Me.ButtonX17.Text = "选择转介绍会员"
        '
        'MEMBER_NO
        '
        '
        '
        '
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.Location = New System.Drawing.Point(71, 130)
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.ReadOnly = True
        Me.MEMBER_NO.Size = New System.Drawing.Size(57, 21)
        Me.MEMBER_NO.TabIndex = 43
        Me.MEMBER_NO.Visible = False
        '
        'MEMBER_NAME
        '
        '
        '
        '
        Me.MEMBER_NAME.Border.Class = "TextBoxBorder"
        Me.MEMBER_NAME.Location = New System.Drawing.Point(458, 38)
        Me.MEMBER_NAME.Name = "MEMBER_NAME"
        Me.MEMBER_NAME.ReadOnly = True
        Me.MEMBER_NAME.Size = New System.Drawing.Size(112, 21)
        Me.MEMBER_NAME.TabIndex = 42
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(19, 89)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(353, 12)
        Me.Label54.TabIndex = 41
        Me.Label54.Text = "提示:手工结算：F7  订单结算：F8  按次结算：F9  开钱箱：F10"
        '
        'Service_No1
        '
        '
        '
        '
        Me.Service_No1.Border.Class = "TextBoxBorder"
        Me.Service_No1.Location = New System.Drawing.Point(231, 38)
        Me.Service_No1.Name = "Service_No1"
        Me.Service_No1.Size = New System.Drawing.Size(95, 21)
        Me.Service_No1.TabIndex = 39
        '
        'TextBoxX2
        '
        Me.TextBoxX2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxX2.Location = New System.Drawing.Point(203, 40)
        Me.TextBoxX2.MaxLength = 50
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(0, 14)
        Me.TextBoxX2.TabIndex = 28
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(164, 43)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 12)
        Me.Label38.TabIndex = 29
        Me.Label38.Text = "服务单号："
        '
        'SHOPPING_GUIDE_ID1
        '
        Me.SHOPPING_GUIDE_ID1.DisplayMember = "Text"
        Me.SHOPPING_GUIDE_ID1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SHOPPING_GUIDE_ID1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SHOPPING_GUIDE_ID1.FormattingEnabled = True
        Me.SHOPPING_GUIDE_ID1.ItemHeight = 15
        Me.SHOPPING_GUIDE_ID1.Location = New System.Drawing.Point(621, 12)
        Me.SHOPPING_GUIDE_ID1.Name = "SHOPPING_GUIDE_ID1"
        Me.SHOPPING_GUIDE_ID1.Size = New System.Drawing.Size(91, 21)
        Me.SHOPPING_GUIDE_ID1.TabIndex = 15
        '
        'GET_BONUS1
        '
        '
        '
        '
        Me.GET_BONUS1.Border.Class = "TextBoxBorder"
        Me.GET_BONUS1.Location = New System.Drawing.Point(524, 13)
        Me.GET_BONUS1.Name = "GET_BONUS1"
        Me.GET_BONUS1.ReadOnly = True
        Me.GET_BONUS1.Size = New System.Drawing.Size(45, 21)
        Me.GET_BONUS1.TabIndex = 14
        Me.GET_BONUS1.Text = "0.00"
        '
        'YOUHUI_MONEY1
        '
        '
        '
        '
        Me.YOUHUI_MONEY1.Border.Class = "TextBoxBorder"
        Me.YOUHUI_MONEY1.Location = New System.Drawing.Point(395, 14)
        Me.YOUHUI_MONEY1.Name = "YOUHUI_MONEY1"
        Me.YOUHUI_MONEY1.ReadOnly = True
        Me.YOUHUI_MONEY1.Size = New System.Drawing.Size(49, 21)
        Me.YOUHUI_MONEY1.TabIndex = 13
        Me.YOUHUI_MONEY1.Text = "0.00"
        '
        'SHISHOU_MONEY1
        '
        '
        '
        '
        Me.SHISHOU_MONEY1.Border.Class = "TextBoxBorder"
        Me.SHISHOU_MONEY1.Location = New System.Drawing.Point(231, 13)
        Me.SHISHOU_MONEY1.Name = "SHISHOU_MONEY1"
        Me.SHISHOU_MONEY1.ReadOnly = True
        Me.SHISHOU_MONEY1.Size = New System.Drawing.Size(95, 21)
        Me.SHISHOU_MONEY1.TabIndex = 12
        Me.SHISHOU_MONEY1.Text = "0.00"
        '
        'COMMENT1
        '
        '
        '
        '
        Me.COMMENT1.Border.Class = "TextBoxBorder"
        Me.COMMENT1.Location = New System.Drawing.Point(80, 63)
        Me.COMMENT1.Name = "COMMENT1"
        Me.COMMENT1.Size = New System.Drawing.Size(490, 21)
        Me.COMMENT1.TabIndex = 29
        '
        'YINGSHOU_MONEY1
        '
        '
        '
        '
        Me.YINGSHOU_MONEY1.Border.Class = "TextBoxBorder"
        Me.YINGSHOU_MONEY1.Location = New System.Drawing.Point(80, 13)
        Me.YINGSHOU_MONEY1.Name = "YINGSHOU_MONEY1"
        Me.YINGSHOU_MONEY1.ReadOnly = True
        Me.YINGSHOU_MONEY1.Size = New System.Drawing.Size(76, 21)
        Me.YINGSHOU_MONEY1.TabIndex = 11
        Me.YINGSHOU_MONEY1.Text = "0.00"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(461, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(65, 12)
        Me.Label48.TabIndex = 27
        Me.Label48.Text = "获得积分："
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(19, 68)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(65, 12)
        Me.Label49.TabIndex = 27
        Me.Label49.Text = "消费备注："
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(332, 42)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(125, 12)
        Me.Label72.TabIndex = 27
        Me.Label72.Text = "积分转介绍会员姓名："
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(581, 18)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 12)
        Me.Label50.TabIndex = 27
        Me.Label50.Text = "员工："
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(332, 19)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(65, 12)
        Me.Label51.TabIndex = 27
        Me.Label51.Text = "优惠金额："
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(164, 18)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(65, 12)
        Me.Label52.TabIndex = 27
        Me.Label52.Text = "实收金额："
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(19, 17)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 12)
        Me.Label53.TabIndex = 27
        Me.Label53.Text = "应收金额："
        '
        'PanelEx11
        '
        Me.PanelEx11.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx11.Controls.Add(Me.BUY_COUNT)
        Me.PanelEx11.Controls.Add(Me.ButtonX11)
        Me.PanelEx11.Controls.Add(Me.ButtonX10)
        Me.PanelEx11.Controls.Add(Me.ButtonX9)
        Me.PanelEx11.Controls.Add(Me.DEAR_PRICE)
        Me.PanelEx11.Controls.Add(Me.ZheKou1)
        Me.PanelEx11.Controls.Add(Me.ORIGINAL_PRICE)
        Me.PanelEx11.Controls.Add(Me.PRODUCT_NAME)
        Me.PanelEx11.Controls.Add(Me.PRODUCT_NO)
        Me.PanelEx11.Controls.Add(Me.Label68)
        Me.PanelEx11.Controls.Add(Me.Label67)
        Me.PanelEx11.Controls.Add(Me.Label66)
        Me.PanelEx11.Controls.Add(Me.Label65)
        Me.PanelEx11.Controls.Add(Me.Label64)
        Me.PanelEx11.Controls.Add(Me.Label63)
        Me.PanelEx11.Location = New System.Drawing.Point(272, 137)
        Me.PanelEx11.Name = "PanelEx11"
        Me.PanelEx11.Size = New System.Drawing.Size(732, 76)
        Me.PanelEx11.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx11.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx11.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx11.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx11.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx11.Style.GradientAngle = 90
        Me.PanelEx11.TabIndex = 38
        '
        'BUY_COUNT
        '
        '
        '
        '
        Me.BUY_COUNT.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.BUY_COUNT.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BUY_COUNT.Location = New System.Drawing.Point(307, 40)
        Me.BUY_COUNT.Name = "BUY_COUNT"
        Me.BUY_COUNT.ShowUpDown = True
        Me.BUY_COUNT.Size = New System.Drawing.Size(71, 21)
        Me.BUY_COUNT.TabIndex = 6
        Me.BUY_COUNT.Value = 1
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX11.Enabled = False
        Me.ButtonX11.Location = New System.Drawing.Point(542, 11)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(153, 21)
        Me.ButtonX11.TabIndex = 5
        Me.ButtonX11.Text = "加入到购买列表"
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Enabled = False
        Me.ButtonX10.Location = New System.Drawing.Point(386, 11)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(150, 21)
        Me.ButtonX10.TabIndex = 4
        Me.ButtonX10.Text = "手工选择商品"
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.Enabled = False
        Me.ButtonX9.Location = New System.Drawing.Point(305, 11)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(75, 21)
        Me.ButtonX9.TabIndex = 3
        Me.ButtonX9.Text = "扫码"
        '
        'DEAR_PRICE
        '
        '
        '
        '
        Me.DEAR_PRICE.Border.Class = "TextBoxBorder"
        Me.DEAR_PRICE.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DEAR_PRICE.Location = New System.Drawing.Point(631, 41)
        Me.DEAR_PRICE.Name = "DEAR_PRICE"
        Me.DEAR_PRICE.ReadOnly = True
        Me.DEAR_PRICE.Size = New System.Drawing.Size(64, 21)
        Me.DEAR_PRICE.TabIndex = 9
        Me.DEAR_PRICE.Text = "0.00"
        '
        'ZheKou1
        '
        '
        '
        '
        Me.ZheKou1.Border.Class = "TextBoxBorder"
        Me.ZheKou1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ZheKou1.Location = New System.Drawing.Point(542, 40)
        Me.ZheKou1.Name = "ZheKou1"
        Me.ZheKou1.ReadOnly = True
        Me.ZheKou1.Size = New System.Drawing.Size(34, 21)
        Me.ZheKou1.TabIndex = 8
        '
        'ORIGINAL_PRICE
        '
        '
        '
        '
        Me.ORIGINAL_PRICE.Border.Class = "TextBoxBorder"
        Me.ORIGINAL_PRICE.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ORIGINAL_PRICE.Location = New System.Drawing.Point(433, 40)
        Me.ORIGINAL_PRICE.Name = "ORIGINAL_PRICE"
        Me.ORIGINAL_PRICE.ReadOnly = True
        Me.ORIGINAL_PRICE.Size = New System.Drawing.Size(64, 21)
        Me.ORIGINAL_PRICE.TabIndex = 7
        Me.ORIGINAL_PRICE.Text = "0.00"
        '
        'PRODUCT_NAME
        '
        '
        '
        '
        Me.PRODUCT_NAME.Border.Class = "TextBoxBorder"
        Me.PRODUCT_NAME.Location = New System.Drawing.Point(120, 40)
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.ReadOnly = True
        Me.PRODUCT_NAME.Size = New System.Drawing.Size(113, 21)
        Me.PRODUCT_NAME.TabIndex = 29
        '
        'PRODUCT_NO
        '
        '
        '
        '
        Me.PRODUCT_NO.Border.Class = "TextBoxBorder"
        Me.PRODUCT_NO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PRODUCT_NO.Location = New System.Drawing.Point(119, 11)
        Me.PRODUCT_NO.MaxLength = 50
        Me.PRODUCT_NO.Name = "PRODUCT_NO"
        Me.PRODUCT_NO.Size = New System.Drawing.Size(176, 21)
        Me.PRODUCT_NO.TabIndex = 2
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(582, 44)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(53, 12)
        Me.Label68.TabIndex = 27
        Me.Label68.Text = "最终价："
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(503, 44)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(41, 12)
        Me.Label67.TabIndex = 27
        Me.Label67.Text = "折扣："
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(394, 44)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(41, 12)
        Me.Label66.TabIndex = 27
        Me.Label66.Text = "价格："
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(243, 44)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(65, 12)
        Me.Label65.TabIndex = 27
        Me.Label65.Text = "购买数量："
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(49, 44)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(65, 12)
        Me.Label64.TabIndex = 27
        Me.Label64.Text = "商品名称："
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(19, 13)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(95, 12)
        Me.Label63.TabIndex = 27
        Me.Label63.Text = "商品编号/条码："
        '
        'Consume_MemberInfo4
        '
        Me.Consume_MemberInfo4.Location = New System.Drawing.Point(272, 13)
        Me.Consume_MemberInfo4.Name = "Consume_MemberInfo4"
        Me.Consume_MemberInfo4.Size = New System.Drawing.Size(732, 131)
        Me.Consume_MemberInfo4.TabIndex = 37
        '
        'Consume_Search4
        '
        Me.Consume_Search4.Location = New System.Drawing.Point(5, 13)
        Me.Consume_Search4.Name = "Consume_Search4"
        Me.Consume_Search4.Size = New System.Drawing.Size(261, 522)
        Me.Consume_Search4.TabIndex = 1
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.PanelEx8)
        Me.PanelEx2.Controls.Add(Me.Consume_MemberInfo2)
        Me.PanelEx2.Controls.Add(Me.Consume_Search2)
        Me.PanelEx2.Controls.Add(Me.PanelEx4)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1008, 544)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.Controls.Add(Me.Label47)
        Me.PanelEx8.Location = New System.Drawing.Point(296, 164)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(713, 82)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 38
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(47, 14)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 12)
        Me.Label47.TabIndex = 27
        Me.Label47.Text = "商品编号："
        '
        'Consume_MemberInfo2
        '
        Me.Consume_MemberInfo2.Location = New System.Drawing.Point(296, 13)
        Me.Consume_MemberInfo2.Name = "Consume_MemberInfo2"
        Me.Consume_MemberInfo2.Size = New System.Drawing.Size(713, 151)
        Me.Consume_MemberInfo2.TabIndex = 37
        '
        'Consume_Search2
        '
        Me.Consume_Search2.Location = New System.Drawing.Point(14, 13)
        Me.Consume_Search2.Name = "Consume_Search2"
        Me.Consume_Search2.Size = New System.Drawing.Size(276, 505)
        Me.Consume_Search2.TabIndex = 36
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.Controls.Add(Me.IntegerInput2)
        Me.PanelEx4.Controls.Add(Me.DoubleInput6)
        Me.PanelEx4.Controls.Add(Me.DoubleInput7)
        Me.PanelEx4.Controls.Add(Me.DoubleInput8)
        Me.PanelEx4.Controls.Add(Me.DoubleInput9)
        Me.PanelEx4.Controls.Add(Me.DoubleInput10)
        Me.PanelEx4.Controls.Add(Me.ComboBoxEx1)
        Me.PanelEx4.Controls.Add(Me.ButtonX3)
        Me.PanelEx4.Controls.Add(Me.ButtonX4)
        Me.PanelEx4.Controls.Add(Me.CheckBoxX2)
        Me.PanelEx4.Controls.Add(Me.Label8)
        Me.PanelEx4.Controls.Add(Me.Label9)
        Me.PanelEx4.Controls.Add(Me.TextBoxX1)
        Me.PanelEx4.Controls.Add(Me.Label19)
        Me.PanelEx4.Controls.Add(Me.Label20)
        Me.PanelEx4.Controls.Add(Me.Label21)
        Me.PanelEx4.Controls.Add(Me.Label22)
        Me.PanelEx4.Controls.Add(Me.Label23)
        Me.PanelEx4.Controls.Add(Me.Label24)
        Me.PanelEx4.Controls.Add(Me.Label25)
        Me.PanelEx4.Controls.Add(Me.Label26)
        Me.PanelEx4.Controls.Add(Me.Label27)
        Me.PanelEx4.Controls.Add(Me.Label28)
        Me.PanelEx4.Controls.Add(Me.Label29)
        Me.PanelEx4.Controls.Add(Me.Label30)
        Me.PanelEx4.Controls.Add(Me.Label31)
        Me.PanelEx4.Location = New System.Drawing.Point(296, 371)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(713, 260)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 34
        '
        'IntegerInput2
        '
        '
        '
        '
        Me.IntegerInput2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntegerInput2.Location = New System.Drawing.Point(146, 148)
        Me.IntegerInput2.Name = "IntegerInput2"
        Me.IntegerInput2.ShowUpDown = True
        Me.IntegerInput2.Size = New System.Drawing.Size(174, 21)
        Me.IntegerInput2.TabIndex = 33
        '
        'DoubleInput6
        '
        '
        '
        '
        Me.DoubleInput6.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput6.Increment = 1.0R
        Me.DoubleInput6.Location = New System.Drawing.Point(146, 121)
        Me.DoubleInput6.Name = "DoubleInput6"
        Me.DoubleInput6.ShowUpDown = True
        Me.DoubleInput6.Size = New System.Drawing.Size(175, 21)
        Me.DoubleInput6.TabIndex = 32
        '
        'DoubleInput7
        '
        '
        '
        '
        Me.DoubleInput7.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput7.Increment = 1.0R
        Me.DoubleInput7.Location = New System.Drawing.Point(146, 95)
        Me.DoubleInput7.Name = "DoubleInput7"
        Me.DoubleInput7.ShowUpDown = True
        Me.DoubleInput7.Size = New System.Drawing.Size(175, 21)
        Me.DoubleInput7.TabIndex = 32
        '
        'DoubleInput8
        '
        '
        '
        '
        Me.DoubleInput8.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput8.Increment = 1.0R
        Me.DoubleInput8.Location = New System.Drawing.Point(146, 68)
        Me.DoubleInput8.Name = "DoubleInput8"
        Me.DoubleInput8.ShowUpDown = True
        Me.DoubleInput8.Size = New System.Drawing.Size(175, 21)
        Me.DoubleInput8.TabIndex = 32
        '
        'DoubleInput9
        '
        '
        '
        '
        Me.DoubleInput9.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput9.Increment = 1.0R
        Me.DoubleInput9.Location = New System.Drawing.Point(146, 42)
        Me.DoubleInput9.Name = "DoubleInput9"
        Me.DoubleInput9.ShowUpDown = True
        Me.DoubleInput9.Size = New System.Drawing.Size(175, 21)
        Me.DoubleInput9.TabIndex = 32
        '
        'DoubleInput10
        '
        '
        '
        '
        Me.DoubleInput10.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput10.Increment = 1.0R
        Me.DoubleInput10.Location = New System.Drawing.Point(146, 16)
        Me.DoubleInput10.Name = "DoubleInput10"
        Me.DoubleInput10.ShowUpDown = True
        Me.DoubleInput10.Size = New System.Drawing.Size(175, 21)
        Me.DoubleInput10.TabIndex = 32
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DisplayMember = "Text"
        Me.ComboBoxEx1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.ItemHeight = 15
        Me.ComboBoxEx1.Location = New System.Drawing.Point(146, 173)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(175, 21)
        Me.ComboBoxEx1.TabIndex = 31
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(338, 279)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(175, 44)
        Me.ButtonX3.TabIndex = 30
        Me.ButtonX3.Text = "重新刷卡"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(146, 279)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(175, 44)
        Me.ButtonX4.TabIndex = 30
        Me.ButtonX4.Text = "确认收款"
        '
        'CheckBoxX2
        '
        Me.CheckBoxX2.Location = New System.Drawing.Point(143, 246)
        Me.CheckBoxX2.Name = "CheckBoxX2"
        Me.CheckBoxX2.Size = New System.Drawing.Size(168, 23)
        Me.CheckBoxX2.TabIndex = 29
        Me.CheckBoxX2.Text = "充值成功后，打印小票"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(70, 201)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "消费备注："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(75, 252)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "打印小票："
        '
        'TextBoxX1
        '
        '
        '
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Location = New System.Drawing.Point(146, 201)
        Me.TextBoxX1.Multiline = True
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(500, 39)
        Me.TextBoxX1.TabIndex = 28
        Me.TextBoxX1.Text = "在此可以输入消费时的备注信息。如果没有，可以不填写。"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(94, 175)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "导购："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(71, 154)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "获得积分："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(25, 94)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(113, 12)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "扣除会员卡内金额："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(72, 121)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 12)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "实收现金："
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(75, 71)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 12)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "应收金额："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(99, 44)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "折扣："
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(340, 152)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(251, 12)
        Me.Label25.TabIndex = 27
        Me.Label25.Text = "提示：持卡会员每消费1000元，获得1个积分。"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(340, 96)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(323, 12)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "提示：如果会员卡内余额不为0的情况，优先使用卡内金额。"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(340, 121)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 12)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "找零：0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(340, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(47, 12)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "优惠：0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(340, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(173, 12)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "提示：输入金额后，请按回车。"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(340, 46)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(275, 12)
        Me.Label30.TabIndex = 27
        Me.Label30.Text = "折扣举例说明：0.65代表6.5折扣=，1代表不打折。"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(51, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(89, 12)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "本次收款金额："
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "订单结算"
        Me.TabItem2.Tooltip = "由商品算出消费金额(需要选择商品)"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1010, 546)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Left), DevComponents.DotNetBar.eBorderSide)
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
        Me.PanelEx1.Controls.Add(Me.Consume_MemberInfo1)
        Me.PanelEx1.Controls.Add(Me.Consume_Search1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1008, 544)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.Controls.Add(Me.ButtonX27)
        Me.PanelEx3.Controls.Add(Me.Service_No)
        Me.PanelEx3.Controls.Add(Me.zhifu_jine)
        Me.PanelEx3.Controls.Add(Me.yinfu_jifen)
        Me.PanelEx3.Controls.Add(Me.Label86)
        Me.PanelEx3.Controls.Add(Me.Label84)
        Me.PanelEx3.Controls.Add(Me.Label81)
        Me.PanelEx3.Controls.Add(Me.Label82)
        Me.PanelEx3.Controls.Add(Me.GroupBox1)
        Me.PanelEx3.Controls.Add(Me.MEMBER_ID2)
        Me.PanelEx3.Controls.Add(Me.MEMBER_NO1)
        Me.PanelEx3.Controls.Add(Me.ButtonX25)
        Me.PanelEx3.Controls.Add(Me.ButtonX24)
        Me.PanelEx3.Controls.Add(Me.MEMBER_NAME1)
        Me.PanelEx3.Controls.Add(Me.Label73)
        Me.PanelEx3.Controls.Add(Me.Label46)
        Me.PanelEx3.Controls.Add(Me.ConsumePWD)
        Me.PanelEx3.Controls.Add(Me.GET_BONUS)
        Me.PanelEx3.Controls.Add(Me.KOUCHU_CARD_BALANCE)
        Me.PanelEx3.Controls.Add(Me.SHISHOU_MONEY)
        Me.PanelEx3.Controls.Add(Me.ZheKou)
        Me.PanelEx3.Controls.Add(Me.SHISHOU_CASH)
        Me.PanelEx3.Controls.Add(Me.YINGSHOU_MONEY)
        Me.PanelEx3.Controls.Add(Me.SHOPPING_GUIDE_ID)
        Me.PanelEx3.Controls.Add(Me.ButtonX2)
        Me.PanelEx3.Controls.Add(Me.CheckPrint)
        Me.PanelEx3.Controls.Add(Me.Label35)
        Me.PanelEx3.Controls.Add(Me.Label37)
        Me.PanelEx3.Controls.Add(Me.Label7)
        Me.PanelEx3.Controls.Add(Me.Label36)
        Me.PanelEx3.Controls.Add(Me.Label15)
        Me.PanelEx3.Controls.Add(Me.COMMENT)
        Me.PanelEx3.Controls.Add(Me.Label5)
        Me.PanelEx3.Controls.Add(Me.Label14)
        Me.PanelEx3.Controls.Add(Me.Label1)
        Me.PanelEx3.Controls.Add(Me.Label13)
        Me.PanelEx3.Controls.Add(Me.Label12)
        Me.PanelEx3.Controls.Add(Me.Label11)
    End Sub

End Class
