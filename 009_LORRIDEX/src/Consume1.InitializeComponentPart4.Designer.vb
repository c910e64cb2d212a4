Partial Class Consume1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Consume1))
        Me.PanelEx3.Controls.Add(Me.Label6)
        Me.PanelEx3.Controls.Add(Me.Label2)
        Me.PanelEx3.Controls.Add(Me.ZhaoLing)
        Me.PanelEx3.Controls.Add(Me.Label3)
        Me.PanelEx3.Controls.Add(Me.YOUHUI_MONEY)
        Me.PanelEx3.Controls.Add(Me.Label18)
        Me.PanelEx3.Controls.Add(Me.Label17)
        Me.PanelEx3.Controls.Add(Me.Label16)
        Me.PanelEx3.Controls.Add(Me.Label10)
        Me.PanelEx3.Location = New System.Drawing.Point(269, 120)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(732, 409)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 34
        Me.ButtonX27.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX27.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX27.Enabled = False
        Me.ButtonX27.Location = New System.Drawing.Point(367, 363)
        Me.ButtonX27.Name = "ButtonX27"
        Me.ButtonX27.Size = New System.Drawing.Size(94, 23)
        Me.ButtonX27.TabIndex = 53
        Me.ButtonX27.Text = "手工提成设置"
        '
        'Service_No
        '
        Me.Service_No.Border.Class = "TextBoxBorder"
        Me.Service_No.Location = New System.Drawing.Point(509, 308)
        Me.Service_No.Multiline = True
        Me.Service_No.Name = "Service_No"
        Me.Service_No.Size = New System.Drawing.Size(174, 22)
        Me.Service_No.TabIndex = 52
        '
        'zhifu_jine
        '
        Me.zhifu_jine.AutoSize = True
        Me.zhifu_jine.ForeColor = System.Drawing.Color.Red
        Me.zhifu_jine.Location = New System.Drawing.Point(636, 94)
        Me.zhifu_jine.Name = "zhifu_jine"
        Me.zhifu_jine.Size = New System.Drawing.Size(11, 12)
        Me.zhifu_jine.TabIndex = 50
        Me.zhifu_jine.Text = "0"
        Me.zhifu_jine.Visible = False
        '
        'yinfu_jifen
        '
        Me.yinfu_jifen.AutoSize = True
        Me.yinfu_jifen.ForeColor = System.Drawing.Color.Red
        Me.yinfu_jifen.Location = New System.Drawing.Point(418, 94)
        Me.yinfu_jifen.Name = "yinfu_jifen"
        Me.yinfu_jifen.Size = New System.Drawing.Size(11, 12)
        Me.yinfu_jifen.TabIndex = 48
        Me.yinfu_jifen.Text = "0"
        Me.yinfu_jifen.Visible = False
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(511, 94)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(125, 12)
        Me.Label86.TabIndex = 51
        Me.Label86.Text = "积分兑换后支付金额："
        Me.Label86.Visible = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(341, 94)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(77, 12)
        Me.Label84.TabIndex = 49
        Me.Label84.Text = "应付积分为："
        Me.Label84.Visible = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.Color.Red
        Me.Label81.Location = New System.Drawing.Point(376, 5)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(41, 12)
        Me.Label81.TabIndex = 39
        Me.Label81.Text = "会员卡"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Red
        Me.Label82.Location = New System.Drawing.Point(257, 5)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(125, 12)
        Me.Label82.TabIndex = 38
        Me.Label82.Text = "您选择的支付方式为："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonX26)
        Me.GroupBox1.Controls.Add(Me.DoubleInput12)
        Me.GroupBox1.Controls.Add(Me.qita)
        Me.GroupBox1.Controls.Add(Me.huiyuanka)
        Me.GroupBox1.Controls.Add(Me.DoubleInput1)
        Me.GroupBox1.Controls.Add(Me.DoubleInput11)
        Me.GroupBox1.Controls.Add(Me.dingjing)
        Me.GroupBox1.Controls.Add(Me.miandan)
        Me.GroupBox1.Controls.Add(Me.DoubleInput5)
        Me.GroupBox1.Controls.Add(Me.DoubleInput4)
        Me.GroupBox1.Controls.Add(Me.jifen)
        Me.GroupBox1.Controls.Add(Me.zhipiao)
        Me.GroupBox1.Controls.Add(Me.DoubleInput3)
        Me.GroupBox1.Controls.Add(Me.DoubleInput2)
        Me.GroupBox1.Controls.Add(Me.yinghangka)
        Me.GroupBox1.Controls.Add(Me.daijingjuan)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(683, 72)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "支付方式"
        '
        'ButtonX26
        '
        Me.ButtonX26.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX26.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX26.Location = New System.Drawing.Point(603, 44)
        Me.ButtonX26.Name = "ButtonX26"
        Me.ButtonX26.Size = New System.Drawing.Size(64, 22)
        Me.ButtonX26.TabIndex = 65
        Me.ButtonX26.Text = "重新"
        '
        'DoubleInput12
        '
        Me.DoubleInput12.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput12.Enabled = False
        Me.DoubleInput12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput12.Increment = 1
        Me.DoubleInput12.Location = New System.Drawing.Point(410, 44)
        Me.DoubleInput12.MinValue = 0
        Me.DoubleInput12.Name = "DoubleInput12"
        Me.DoubleInput12.ShowUpDown = True
        Me.DoubleInput12.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput12.TabIndex = 64
        '
        'qita
        '
        Me.qita.Location = New System.Drawing.Point(357, 46)
        Me.qita.Name = "qita"
        Me.qita.Size = New System.Drawing.Size(53, 20)
        Me.qita.TabIndex = 63
        Me.qita.Text = "其它"
        '
        'huiyuanka
        '
        Me.huiyuanka.Checked = True
        Me.huiyuanka.CheckState = System.Windows.Forms.CheckState.Checked
        Me.huiyuanka.CheckValue = "Y"
        Me.huiyuanka.Location = New System.Drawing.Point(519, 45)
        Me.huiyuanka.Name = "huiyuanka"
        Me.huiyuanka.Size = New System.Drawing.Size(62, 22)
        Me.huiyuanka.TabIndex = 62
        Me.huiyuanka.Text = "会员卡"
        '
        'DoubleInput1
        '
        Me.DoubleInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput1.Enabled = False
        Me.DoubleInput1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput1.Increment = 1
        Me.DoubleInput1.Location = New System.Drawing.Point(76, 44)
        Me.DoubleInput1.MinValue = 0
        Me.DoubleInput1.Name = "DoubleInput1"
        Me.DoubleInput1.ShowUpDown = True
        Me.DoubleInput1.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput1.TabIndex = 61
        '
        'DoubleInput11
        '
        Me.DoubleInput11.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput11.Enabled = False
        Me.DoubleInput11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput11.Increment = 1
        Me.DoubleInput11.Location = New System.Drawing.Point(249, 44)
        Me.DoubleInput11.MinValue = 0
        Me.DoubleInput11.Name = "DoubleInput11"
        Me.DoubleInput11.ShowUpDown = True
        Me.DoubleInput11.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput11.TabIndex = 60
        '
        'dingjing
        '
        Me.dingjing.Location = New System.Drawing.Point(11, 46)
        Me.dingjing.Name = "dingjing"
        Me.dingjing.Size = New System.Drawing.Size(53, 18)
        Me.dingjing.TabIndex = 58
        Me.dingjing.Text = "订金"
        '
        'miandan
        '
        Me.miandan.Location = New System.Drawing.Point(185, 45)
        Me.miandan.Name = "miandan"
        Me.miandan.Size = New System.Drawing.Size(53, 19)
        Me.miandan.TabIndex = 59
        Me.miandan.Text = "免单"
        '
        'DoubleInput5
        '
        Me.DoubleInput5.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput5.Enabled = False
        Me.DoubleInput5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput5.Increment = 1
        Me.DoubleInput5.Location = New System.Drawing.Point(410, 19)
        Me.DoubleInput5.MinValue = 0
        Me.DoubleInput5.Name = "DoubleInput5"
        Me.DoubleInput5.ShowUpDown = True
        Me.DoubleInput5.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput5.TabIndex = 57
        '
        'DoubleInput4
        '
        Me.DoubleInput4.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput4.Enabled = False
        Me.DoubleInput4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput4.Increment = 1
        Me.DoubleInput4.Location = New System.Drawing.Point(573, 19)
        Me.DoubleInput4.MinValue = 0
        Me.DoubleInput4.Name = "DoubleInput4"
        Me.DoubleInput4.ShowUpDown = True
        Me.DoubleInput4.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput4.TabIndex = 56
        '
        'jifen
        '
        Me.jifen.Location = New System.Drawing.Point(357, 21)
        Me.jifen.Name = "jifen"
        Me.jifen.Size = New System.Drawing.Size(53, 20)
        Me.jifen.TabIndex = 55
        Me.jifen.Text = "积分"
        '
        'zhipiao
        '
        Me.zhipiao.Location = New System.Drawing.Point(519, 21)
        Me.zhipiao.Name = "zhipiao"
        Me.zhipiao.Size = New System.Drawing.Size(53, 19)
        Me.zhipiao.TabIndex = 54
        Me.zhipiao.Text = "支票"
        '
        'DoubleInput3
        '
        Me.DoubleInput3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput3.Enabled = False
        Me.DoubleInput3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput3.Increment = 1
        Me.DoubleInput3.Location = New System.Drawing.Point(249, 19)
        Me.DoubleInput3.MinValue = 0
        Me.DoubleInput3.Name = "DoubleInput3"
        Me.DoubleInput3.ShowUpDown = True
        Me.DoubleInput3.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput3.TabIndex = 53
        '
        'DoubleInput2
        '
        Me.DoubleInput2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput2.Enabled = False
        Me.DoubleInput2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput2.Increment = 1
        Me.DoubleInput2.Location = New System.Drawing.Point(76, 19)
        Me.DoubleInput2.MinValue = 0
        Me.DoubleInput2.Name = "DoubleInput2"
        Me.DoubleInput2.ShowUpDown = True
        Me.DoubleInput2.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput2.TabIndex = 52
        '
        'yinghangka
        '
        Me.yinghangka.Location = New System.Drawing.Point(185, 21)
        Me.yinghangka.Name = "yinghangka"
        Me.yinghangka.Size = New System.Drawing.Size(62, 19)
        Me.yinghangka.TabIndex = 50
        Me.yinghangka.Text = "银行卡"
        '
        'daijingjuan
        '
        Me.daijingjuan.Location = New System.Drawing.Point(11, 22)
        Me.daijingjuan.Name = "daijingjuan"
        Me.daijingjuan.Size = New System.Drawing.Size(62, 19)
        Me.daijingjuan.TabIndex = 51
        Me.daijingjuan.Text = "代金券"
        '
        'MEMBER_ID2
        '
        Me.MEMBER_ID2.Border.Class = "TextBoxBorder"
        Me.MEMBER_ID2.Location = New System.Drawing.Point(66, 390)
        Me.MEMBER_ID2.Name = "MEMBER_ID2"
        Me.MEMBER_ID2.ReadOnly = True
        Me.MEMBER_ID2.Size = New System.Drawing.Size(57, 21)
        Me.MEMBER_ID2.TabIndex = 46
        Me.MEMBER_ID2.Visible = False
        '
        'MEMBER_NO1
        '
        Me.MEMBER_NO1.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO1.Location = New System.Drawing.Point(3, 389)
        Me.MEMBER_NO1.Name = "MEMBER_NO1"
        Me.MEMBER_NO1.ReadOnly = True
        Me.MEMBER_NO1.Size = New System.Drawing.Size(57, 21)
        Me.MEMBER_NO1.TabIndex = 45
        Me.MEMBER_NO1.Visible = False
        '
        'ButtonX25
        '
        Me.ButtonX25.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX25.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX25.Location = New System.Drawing.Point(586, 362)
        Me.ButtonX25.Name = "ButtonX25"
        Me.ButtonX25.Size = New System.Drawing.Size(97, 23)
        Me.ButtonX25.TabIndex = 46
        Me.ButtonX25.Text = "删除转介绍会员"
        '
        'ButtonX24
        '
        Me.ButtonX24.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX24.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX24.Enabled = False
        Me.ButtonX24.Location = New System.Drawing.Point(483, 362)
        Me.ButtonX24.Name = "ButtonX24"
        Me.ButtonX24.Size = New System.Drawing.Size(97, 23)
        Me.ButtonX24.TabIndex = 44
        Me.ButtonX24.Text = "选择转介绍会员"
        '
        'MEMBER_NAME1
        '
        Me.MEMBER_NAME1.Border.Class = "TextBoxBorder"
        Me.MEMBER_NAME1.Location = New System.Drawing.Point(509, 333)
        Me.MEMBER_NAME1.Name = "MEMBER_NAME1"
        Me.MEMBER_NAME1.ReadOnly = True
        Me.MEMBER_NAME1.Size = New System.Drawing.Size(174, 21)
        Me.MEMBER_NAME1.TabIndex = 45
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(376, 337)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(125, 12)
        Me.Label73.TabIndex = 43
        Me.Label73.Text = "积分转介绍会员姓名："
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(340, 263)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(359, 12)
        Me.Label46.TabIndex = 40
        Me.Label46.Text = "提示：手工结算：F7  订单结算：F8  按次结算：F9  开钱箱：F10"
        '
        'ConsumePWD
        '
        Me.ConsumePWD.Border.Class = "TextBoxBorder"
        Me.ConsumePWD.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ConsumePWD.Location = New System.Drawing.Point(146, 307)
        Me.ConsumePWD.MaxLength = 50
        Me.ConsumePWD.Name = "ConsumePWD"
        Me.ConsumePWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ConsumePWD.Size = New System.Drawing.Size(174, 21)
        Me.ConsumePWD.TabIndex = 10
        '
        'GET_BONUS
        '
        Me.GET_BONUS.Border.Class = "TextBoxBorder"
        Me.GET_BONUS.Location = New System.Drawing.Point(146, 234)
        Me.GET_BONUS.Name = "GET_BONUS"
        Me.GET_BONUS.ReadOnly = True
        Me.GET_BONUS.Size = New System.Drawing.Size(174, 21)
        Me.GET_BONUS.TabIndex = 7
        Me.GET_BONUS.Text = "0"
        '
        'KOUCHU_CARD_BALANCE
        '
        Me.KOUCHU_CARD_BALANCE.Border.Class = "TextBoxBorder"
        Me.KOUCHU_CARD_BALANCE.Location = New System.Drawing.Point(146, 184)
        Me.KOUCHU_CARD_BALANCE.Name = "KOUCHU_CARD_BALANCE"
        Me.KOUCHU_CARD_BALANCE.ReadOnly = True
        Me.KOUCHU_CARD_BALANCE.Size = New System.Drawing.Size(174, 21)
        Me.KOUCHU_CARD_BALANCE.TabIndex = 5
        Me.KOUCHU_CARD_BALANCE.Text = "0.00"
        '
        'SHISHOU_MONEY
        '
        Me.SHISHOU_MONEY.Border.Class = "TextBoxBorder"
        Me.SHISHOU_MONEY.Location = New System.Drawing.Point(146, 158)
        Me.SHISHOU_MONEY.Name = "SHISHOU_MONEY"
        Me.SHISHOU_MONEY.ReadOnly = True
        Me.SHISHOU_MONEY.Size = New System.Drawing.Size(174, 21)
        Me.SHISHOU_MONEY.TabIndex = 4
        Me.SHISHOU_MONEY.Text = "0.00"
        '
        'ZheKou
        '
        Me.ZheKou.Border.Class = "TextBoxBorder"
        Me.ZheKou.Location = New System.Drawing.Point(146, 132)
        Me.ZheKou.Name = "ZheKou"
        Me.ZheKou.ReadOnly = True
        Me.ZheKou.Size = New System.Drawing.Size(174, 21)
        Me.ZheKou.TabIndex = 3
        '
        'SHISHOU_CASH
        '
        Me.SHISHOU_CASH.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SHISHOU_CASH.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SHISHOU_CASH.Increment = 1
        Me.SHISHOU_CASH.Location = New System.Drawing.Point(146, 209)
        Me.SHISHOU_CASH.MinValue = 0
        Me.SHISHOU_CASH.Name = "SHISHOU_CASH"
        Me.SHISHOU_CASH.ShowUpDown = True
        Me.SHISHOU_CASH.Size = New System.Drawing.Size(175, 21)
        Me.SHISHOU_CASH.TabIndex = 6
        '
        'YINGSHOU_MONEY
        '
        Me.YINGSHOU_MONEY.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.YINGSHOU_MONEY.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.YINGSHOU_MONEY.Increment = 1
        Me.YINGSHOU_MONEY.Location = New System.Drawing.Point(146, 107)
        Me.YINGSHOU_MONEY.MinValue = 0
        Me.YINGSHOU_MONEY.Name = "YINGSHOU_MONEY"
        Me.YINGSHOU_MONEY.ShowUpDown = True
        Me.YINGSHOU_MONEY.Size = New System.Drawing.Size(175, 21)
        Me.YINGSHOU_MONEY.TabIndex = 2
        '
        'SHOPPING_GUIDE_ID
        '
        Me.SHOPPING_GUIDE_ID.DisplayMember = "Text"
        Me.SHOPPING_GUIDE_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SHOPPING_GUIDE_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SHOPPING_GUIDE_ID.FormattingEnabled = True
        Me.SHOPPING_GUIDE_ID.ItemHeight = 15
        Me.SHOPPING_GUIDE_ID.Location = New System.Drawing.Point(146, 258)
        Me.SHOPPING_GUIDE_ID.Name = "SHOPPING_GUIDE_ID"
        Me.SHOPPING_GUIDE_ID.Size = New System.Drawing.Size(175, 21)
        Me.SHOPPING_GUIDE_ID.TabIndex = 8
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX2.Enabled = False
        Me.ButtonX2.Location = New System.Drawing.Point(146, 360)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(175, 33)
        Me.ButtonX2.TabIndex = 12
        Me.ButtonX2.Text = "确认收款"
        '
        'CheckPrint
        '
        Me.CheckPrint.Checked = True
        Me.CheckPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPrint.CheckValue = "Y"
        Me.CheckPrint.Location = New System.Drawing.Point(143, 333)
        Me.CheckPrint.Name = "CheckPrint"
        Me.CheckPrint.Size = New System.Drawing.Size(168, 23)
        Me.CheckPrint.TabIndex = 11
        Me.CheckPrint.Text = "支付成功后，打印小票"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(436, 312)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 12)
        Me.Label35.TabIndex = 27
        Me.Label35.Text = "服务单号："
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(73, 309)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 12)
        Me.Label37.TabIndex = 27
        Me.Label37.Text = "消费密码："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(73, 286)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "消费备注："
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(518, 286)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(185, 12)
        Me.Label36.TabIndex = 27
        Me.Label36.Text = "在此可以输入消费时的备注信息。"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(73, 339)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "打印小票："
        '
        'COMMENT
        '
        Me.COMMENT.Border.Class = "TextBoxBorder"
        Me.COMMENT.Location = New System.Drawing.Point(146, 282)
        Me.COMMENT.Multiline = True
        Me.COMMENT.Name = "COMMENT"
        Me.COMMENT.Size = New System.Drawing.Size(352, 22)
        Me.COMMENT.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(97, 265)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "员工："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(74, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "获得积分："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 12)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "扣除会员卡内金额："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(74, 214)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "实收现金："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(75, 164)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "应收金额："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(99, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "折扣："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(340, 239)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(251, 12)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "提示：持卡会员每消费1000元，获得1个积分。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(340, 188)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(323, 12)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "提示：如果会员卡内余额不为0的情况，优先使用卡内金额。"
        '
        'ZhaoLing
        '
        Me.ZhaoLing.AutoSize = True
        Me.ZhaoLing.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ZhaoLing.ForeColor = System.Drawing.Color.Red
        Me.ZhaoLing.Location = New System.Drawing.Point(400, 210)
        Me.ZhaoLing.Name = "ZhaoLing"
        Me.ZhaoLing.Size = New System.Drawing.Size(53, 19)
        Me.ZhaoLing.TabIndex = 27
        Me.ZhaoLing.Text = "0.00"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(340, 211)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 19)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "找零："
        '
        'YOUHUI_MONEY
        '
        Me.YOUHUI_MONEY.AutoSize = True
        Me.YOUHUI_MONEY.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.YOUHUI_MONEY.ForeColor = System.Drawing.Color.Red
        Me.YOUHUI_MONEY.Location = New System.Drawing.Point(400, 159)
        Me.YOUHUI_MONEY.Name = "YOUHUI_MONEY"
        Me.YOUHUI_MONEY.Size = New System.Drawing.Size(53, 19)
        Me.YOUHUI_MONEY.TabIndex = 27
        Me.YOUHUI_MONEY.Text = "0.00"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(340, 160)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(69, 19)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "优惠："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(340, 115)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(173, 12)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "提示：输入金额后，请按回车。"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(340, 138)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(275, 12)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "折扣举例说明：0.65代表6.5折扣=，1代表不打折。"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(44, 110)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 12)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "本次收款金额："
        '
        'Consume_MemberInfo1
        '
        Me.Consume_MemberInfo1.Location = New System.Drawing.Point(269, 3)
        Me.Consume_MemberInfo1.Name = "Consume_MemberInfo1"
        Me.Consume_MemberInfo1.Size = New System.Drawing.Size(732, 127)
        Me.Consume_MemberInfo1.TabIndex = 37
        '
        'Consume_Search1
        '
        Me.Consume_Search1.Location = New System.Drawing.Point(6, 3)
        Me.Consume_Search1.Name = "Consume_Search1"
        Me.Consume_Search1.Size = New System.Drawing.Size(257, 526)
        Me.Consume_Search1.TabIndex = 1
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "手工结算"
        Me.TabItem1.Tooltip = "手工输入消费金额(无需选择商品)"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(1, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(994, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 97
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources._42
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(994, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 96
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox3.Location = New System.Drawing.Point(0, 603)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1027, 19)
        Me.PictureBox3.TabIndex = 8
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 34)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1027, 571)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.huiyuanxiaofei2
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1027, 41)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Consume1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1027, 622)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Consume1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "会员消费"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControl1.PerformLayout()
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel4.PerformLayout()
        Me.PanelEx14.ResumeLayout(False)
        Me.PanelEx14.PerformLayout()
        Me.PanelEx13.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.PanelEx15.ResumeLayout(False)
        Me.PanelEx15.PerformLayout()
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx16.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel3.PerformLayout()
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        Me.PanelEx12.ResumeLayout(False)
        Me.PanelEx12.PerformLayout()
        CType(Me.BUY_COUNT1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel2.PerformLayout()
        Me.PanelEx9.ResumeLayout(False)
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx10.ResumeLayout(False)
        Me.PanelEx10.PerformLayout()
        Me.PanelEx11.ResumeLayout(False)
        Me.PanelEx11.PerformLayout()
        CType(Me.BUY_COUNT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx8.PerformLayout()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        CType(Me.IntegerInput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DoubleInput12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHISHOU_CASH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YINGSHOU_MONEY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
