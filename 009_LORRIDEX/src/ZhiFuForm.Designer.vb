<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZhiFuForm
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SHISHOU_MONEY = New System.Windows.Forms.Label
        Me.SHISHOU_CASH = New DevComponents.Editors.DoubleInput
        Me.KOUCHU_CARD_BALANCE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ConsumePWD = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ZhaoLing = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.CheckPrint = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.jifendunhuan = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.DoubleInput8 = New DevComponents.Editors.DoubleInput
        Me.DoubleInput7 = New DevComponents.Editors.DoubleInput
        Me.DoubleInput6 = New DevComponents.Editors.DoubleInput
        Me.DoubleInput5 = New DevComponents.Editors.DoubleInput
        Me.DoubleInput4 = New DevComponents.Editors.DoubleInput
        Me.DoubleInput3 = New DevComponents.Editors.DoubleInput
        Me.DoubleInput2 = New DevComponents.Editors.DoubleInput
        Me.qita = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.jifen = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.dingjing = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.miandan = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.huiyuanka = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.zhipiao = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.yinghangka = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.daijingjuan = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        CType(Me.SHISHOU_CASH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DoubleInput8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(111, 252)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "应收金额："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(111, 285)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "实收现金："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 321)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(198, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "使用会员卡内金额："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(111, 402)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "找零金额："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(111, 441)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "消费密码："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(32, 356)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(395, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "提示：如果支付方式为""会员卡""；当会员卡内金额不为0的情况优先使用卡"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(32, 377)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(401, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "内金额;不选择则不扣除会员卡内金额;当找零金额为负数时自动转为欠款。"
        '
        'SHISHOU_MONEY
        '
        Me.SHISHOU_MONEY.AutoSize = True
        Me.SHISHOU_MONEY.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SHISHOU_MONEY.ForeColor = System.Drawing.Color.Red
        Me.SHISHOU_MONEY.Location = New System.Drawing.Point(215, 252)
        Me.SHISHOU_MONEY.Name = "SHISHOU_MONEY"
        Me.SHISHOU_MONEY.Size = New System.Drawing.Size(20, 20)
        Me.SHISHOU_MONEY.TabIndex = 0
        Me.SHISHOU_MONEY.Text = "0"
        '
        'SHISHOU_CASH
        '
        '
        '
        '
        Me.SHISHOU_CASH.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SHISHOU_CASH.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SHISHOU_CASH.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SHISHOU_CASH.Increment = 1
        Me.SHISHOU_CASH.Location = New System.Drawing.Point(219, 283)
        Me.SHISHOU_CASH.MinValue = 0
        Me.SHISHOU_CASH.Name = "SHISHOU_CASH"
        Me.SHISHOU_CASH.ShowUpDown = True
        Me.SHISHOU_CASH.Size = New System.Drawing.Size(190, 30)
        Me.SHISHOU_CASH.TabIndex = 1
        '
        'KOUCHU_CARD_BALANCE
        '
        '
        '
        '
        Me.KOUCHU_CARD_BALANCE.Border.Class = "TextBoxBorder"
        Me.KOUCHU_CARD_BALANCE.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.KOUCHU_CARD_BALANCE.Location = New System.Drawing.Point(219, 319)
        Me.KOUCHU_CARD_BALANCE.Name = "KOUCHU_CARD_BALANCE"
        Me.KOUCHU_CARD_BALANCE.ReadOnly = True
        Me.KOUCHU_CARD_BALANCE.Size = New System.Drawing.Size(190, 30)
        Me.KOUCHU_CARD_BALANCE.TabIndex = 2
        '
        'ConsumePWD
        '
        '
        '
        '
        Me.ConsumePWD.Border.Class = "TextBoxBorder"
        Me.ConsumePWD.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ConsumePWD.Location = New System.Drawing.Point(219, 436)
        Me.ConsumePWD.MaxLength = 50
        Me.ConsumePWD.Name = "ConsumePWD"
        Me.ConsumePWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ConsumePWD.Size = New System.Drawing.Size(190, 30)
        Me.ConsumePWD.TabIndex = 4
        '
        'ZhaoLing
        '
        '
        '
        '
        Me.ZhaoLing.Border.Class = "TextBoxBorder"
        Me.ZhaoLing.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ZhaoLing.Location = New System.Drawing.Point(219, 400)
        Me.ZhaoLing.Name = "ZhaoLing"
        Me.ZhaoLing.ReadOnly = True
        Me.ZhaoLing.Size = New System.Drawing.Size(190, 30)
        Me.ZhaoLing.TabIndex = 3
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(121, 506)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(106, 40)
        Me.ButtonX1.TabIndex = 6
        Me.ButtonX1.Text = "确定支付"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(233, 506)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(106, 40)
        Me.ButtonX2.TabIndex = 7
        Me.ButtonX2.Text = "放弃支付"
        '
        'CheckPrint
        '
        Me.CheckPrint.Checked = True
        Me.CheckPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPrint.CheckValue = "Y"
        Me.CheckPrint.Location = New System.Drawing.Point(221, 476)
        Me.CheckPrint.Name = "CheckPrint"
        Me.CheckPrint.Size = New System.Drawing.Size(168, 23)
        Me.CheckPrint.TabIndex = 5
        Me.CheckPrint.Text = "支付成功后，打印小票"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(150, 482)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "打印小票："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.jifendunhuan)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.ButtonX3)
        Me.GroupBox1.Controls.Add(Me.DoubleInput8)
        Me.GroupBox1.Controls.Add(Me.DoubleInput7)
        Me.GroupBox1.Controls.Add(Me.DoubleInput6)
        Me.GroupBox1.Controls.Add(Me.DoubleInput5)
        Me.GroupBox1.Controls.Add(Me.DoubleInput4)
        Me.GroupBox1.Controls.Add(Me.DoubleInput3)
        Me.GroupBox1.Controls.Add(Me.DoubleInput2)
        Me.GroupBox1.Controls.Add(Me.qita)
        Me.GroupBox1.Controls.Add(Me.jifen)
        Me.GroupBox1.Controls.Add(Me.dingjing)
        Me.GroupBox1.Controls.Add(Me.miandan)
        Me.GroupBox1.Controls.Add(Me.huiyuanka)
        Me.GroupBox1.Controls.Add(Me.zhipiao)
        Me.GroupBox1.Controls.Add(Me.yinghangka)
        Me.GroupBox1.Controls.Add(Me.daijingjuan)
        Me.GroupBox1.Location = New System.Drawing.Point(40, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(381, 174)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "支付方式"
        '
        'jifendunhuan
        '
        Me.jifendunhuan.AutoSize = True
        Me.jifendunhuan.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.jifendunhuan.ForeColor = System.Drawing.Color.Red
        Me.jifendunhuan.Location = New System.Drawing.Point(326, 146)
        Me.jifendunhuan.Name = "jifendunhuan"
        Me.jifendunhuan.Size = New System.Drawing.Size(17, 16)
        Me.jifendunhuan.TabIndex = 42
        Me.jifendunhuan.Text = "0"
        Me.jifendunhuan.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(102, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 16)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(14, 147)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(97, 14)
        Me.Label18.TabIndex = 58
        Me.Label18.Text = "应付积分为："
        Me.Label18.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(176, 147)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(157, 14)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "积分兑换后支付金额："
        Me.Label17.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(51, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(269, 12)
        Me.Label16.TabIndex = 57
        Me.Label16.Text = "支付方式其它项输入支付金额后，系统自动计算。"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(14, 125)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(341, 12)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "备注：""会员卡""支付为默认方式，如不勾选则不扣除卡内金额；"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(299, 96)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(64, 22)
        Me.ButtonX3.TabIndex = 56
        Me.ButtonX3.Text = "重新"
        '
        'DoubleInput8
        '
        '
        '
        '
        Me.DoubleInput8.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput8.Enabled = False
        Me.DoubleInput8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput8.Increment = 1
        Me.DoubleInput8.Location = New System.Drawing.Point(79, 96)
        Me.DoubleInput8.MinValue = 0
        Me.DoubleInput8.Name = "DoubleInput8"
        Me.DoubleInput8.ShowUpDown = True
        Me.DoubleInput8.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput8.TabIndex = 55
        '
        'DoubleInput7
        '
        '
        '
        '
        Me.DoubleInput7.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput7.Enabled = False
        Me.DoubleInput7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput7.Increment = 1
        Me.DoubleInput7.Location = New System.Drawing.Point(79, 71)
        Me.DoubleInput7.MinValue = 0
        Me.DoubleInput7.Name = "DoubleInput7"
        Me.DoubleInput7.ShowUpDown = True
        Me.DoubleInput7.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput7.TabIndex = 54
        '
        'DoubleInput6
        '
        '
        '
        '
        Me.DoubleInput6.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput6.Enabled = False
        Me.DoubleInput6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput6.Increment = 1
        Me.DoubleInput6.Location = New System.Drawing.Point(270, 71)
        Me.DoubleInput6.MinValue = 0
        Me.DoubleInput6.Name = "DoubleInput6"
        Me.DoubleInput6.ShowUpDown = True
        Me.DoubleInput6.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput6.TabIndex = 53
        '
        'DoubleInput5
        '
        '
        '
        '
        Me.DoubleInput5.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput5.Enabled = False
        Me.DoubleInput5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput5.Increment = 1
        Me.DoubleInput5.Location = New System.Drawing.Point(79, 46)
        Me.DoubleInput5.MinValue = 0
        Me.DoubleInput5.Name = "DoubleInput5"
        Me.DoubleInput5.ShowUpDown = True
        Me.DoubleInput5.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput5.TabIndex = 51
        '
        'DoubleInput4
        '
        '
        '
        '
        Me.DoubleInput4.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput4.Enabled = False
        Me.DoubleInput4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput4.Increment = 1
        Me.DoubleInput4.Location = New System.Drawing.Point(270, 46)
        Me.DoubleInput4.MinValue = 0
        Me.DoubleInput4.Name = "DoubleInput4"
        Me.DoubleInput4.ShowUpDown = True
        Me.DoubleInput4.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput4.TabIndex = 50
        '
        'DoubleInput3
        '
        '
        '
        '
        Me.DoubleInput3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput3.Enabled = False
        Me.DoubleInput3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput3.Increment = 1
        Me.DoubleInput3.Location = New System.Drawing.Point(270, 21)
        Me.DoubleInput3.MinValue = 0
        Me.DoubleInput3.Name = "DoubleInput3"
        Me.DoubleInput3.ShowUpDown = True
        Me.DoubleInput3.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput3.TabIndex = 49
        '
        'DoubleInput2
        '
        '
        '
        '
        Me.DoubleInput2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput2.Enabled = False
        Me.DoubleInput2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DoubleInput2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput2.Increment = 1
        Me.DoubleInput2.Location = New System.Drawing.Point(79, 21)
        Me.DoubleInput2.MinValue = 0
        Me.DoubleInput2.Name = "DoubleInput2"
        Me.DoubleInput2.ShowUpDown = True
        Me.DoubleInput2.Size = New System.Drawing.Size(94, 21)
        Me.DoubleInput2.TabIndex = 48
        '
        'qita
        '
        Me.qita.Location = New System.Drawing.Point(14, 97)
        Me.qita.Name = "qita"
        Me.qita.Size = New System.Drawing.Size(53, 20)
        Me.qita.TabIndex = 44
        Me.qita.Text = "其它"
        '
        'jifen
        '
        Me.jifen.Location = New System.Drawing.Point(14, 48)
        Me.jifen.Name = "jifen"
        Me.jifen.Size = New System.Drawing.Size(53, 20)
        Me.jifen.TabIndex = 46
        Me.jifen.Text = "积分"
        '
        'dingjing
        '
        Me.dingjing.Location = New System.Drawing.Point(14, 73)
        Me.dingjing.Name = "dingjing"
        Me.dingjing.Size = New System.Drawing.Size(53, 18)
        Me.dingjing.TabIndex = 45
        Me.dingjing.Text = "订金"
        '
        'miandan
        '
        Me.miandan.Location = New System.Drawing.Point(207, 73)
        Me.miandan.Name = "miandan"
        Me.miandan.Size = New System.Drawing.Size(53, 19)
        Me.miandan.TabIndex = 47
        Me.miandan.Text = "免单"
        '
        'huiyuanka
        '
        Me.huiyuanka.Checked = True
        Me.huiyuanka.CheckState = System.Windows.Forms.CheckState.Checked
        Me.huiyuanka.CheckValue = "Y"
        Me.huiyuanka.Location = New System.Drawing.Point(207, 96)
        Me.huiyuanka.Name = "huiyuanka"
        Me.huiyuanka.Size = New System.Drawing.Size(62, 22)
        Me.huiyuanka.TabIndex = 37
        Me.huiyuanka.Text = "会员卡"
        '
        'zhipiao
        '
        Me.zhipiao.Location = New System.Drawing.Point(207, 46)
        Me.zhipiao.Name = "zhipiao"
        Me.zhipiao.Size = New System.Drawing.Size(53, 22)
        Me.zhipiao.TabIndex = 38
        Me.zhipiao.Text = "支票"
        '
        'yinghangka
        '
        Me.yinghangka.Location = New System.Drawing.Point(207, 23)
        Me.yinghangka.Name = "yinghangka"
        Me.yinghangka.Size = New System.Drawing.Size(62, 19)
        Me.yinghangka.TabIndex = 38
        Me.yinghangka.Text = "银行卡"
        '
        'daijingjuan
        '
        Me.daijingjuan.Location = New System.Drawing.Point(14, 24)
        Me.daijingjuan.Name = "daijingjuan"
        Me.daijingjuan.Size = New System.Drawing.Size(62, 19)
        Me.daijingjuan.TabIndex = 38
        Me.daijingjuan.Text = "代金券"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(36, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(177, 20)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "请选择支付方式："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(40, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 12)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "您选择的支付方式为："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(159, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "会员卡"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(312, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 12)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "会员积分为："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(383, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(11, 12)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "0"
        '
        'ZhiFuForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 559)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CheckPrint)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ConsumePWD)
        Me.Controls.Add(Me.ZhaoLing)
        Me.Controls.Add(Me.KOUCHU_CARD_BALANCE)
        Me.Controls.Add(Me.SHISHOU_CASH)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SHISHOU_MONEY)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ZhiFuForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "现金支付窗口"
        CType(Me.SHISHOU_CASH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DoubleInput8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SHISHOU_MONEY As System.Windows.Forms.Label
    Friend WithEvents SHISHOU_CASH As DevComponents.Editors.DoubleInput
    Friend WithEvents KOUCHU_CARD_BALANCE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ConsumePWD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ZhaoLing As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckPrint As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents qita As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents jifen As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents dingjing As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents miandan As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents zhipiao As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents yinghangka As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents daijingjuan As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents huiyuanka As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents DoubleInput5 As DevComponents.Editors.DoubleInput
    Friend WithEvents DoubleInput4 As DevComponents.Editors.DoubleInput
    Friend WithEvents DoubleInput3 As DevComponents.Editors.DoubleInput
    Friend WithEvents DoubleInput2 As DevComponents.Editors.DoubleInput
    Friend WithEvents DoubleInput7 As DevComponents.Editors.DoubleInput
    Friend WithEvents DoubleInput6 As DevComponents.Editors.DoubleInput
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DoubleInput8 As DevComponents.Editors.DoubleInput
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents jifendunhuan As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label

End Class
