<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseSet1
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaseSet1))
        Me.CARD_TYPE2 = New System.Windows.Forms.RadioButton
        Me.CARD_TYPE1 = New System.Windows.Forms.RadioButton
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.Label35 = New System.Windows.Forms.Label
        Me.tishi_wenti = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.password_huida = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label34 = New System.Windows.Forms.Label
        Me.Reg_No = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Openthebox1 = New System.Windows.Forms.RadioButton
        Me.Openthebox2 = New System.Windows.Forms.RadioButton
        Me.Openthebox3 = New System.Windows.Forms.RadioButton
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Cross_Shop1 = New System.Windows.Forms.RadioButton
        Me.Cross_Shop2 = New System.Windows.Forms.RadioButton
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.MemberAppointment = New System.Windows.Forms.RadioButton
        Me.MemberAppointment1 = New System.Windows.Forms.RadioButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.Label25 = New System.Windows.Forms.Label
        Me.CARD_TYPE = New System.Windows.Forms.RadioButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.REPORT_ADDRESS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label17 = New System.Windows.Forms.Label
        Me.REPORT_TITLE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.REPORT_TEL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PRINT_REPORT_NUM = New DevComponents.Editors.IntegerInput
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PAY_TYPE = New System.Windows.Forms.RadioButton
        Me.PAY_TYPE1 = New System.Windows.Forms.RadioButton
        Me.PAY_TYPE2 = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CAN_MODIFI_DISCOUNT1 = New System.Windows.Forms.RadioButton
        Me.CAN_MODIFI_DISCOUNT = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CAN_MODIFI_BONUS1 = New System.Windows.Forms.RadioButton
        Me.CAN_MODIFI_BONUS = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CAN_MODIFI_MONEY1 = New System.Windows.Forms.RadioButton
        Me.CAN_MODIFI_MONEY = New System.Windows.Forms.RadioButton
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.jinfeizhuan = New DevComponents.Editors.DoubleInput
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.Label29 = New System.Windows.Forms.Label
        Me.BONUSTOMONEY_RATIO = New DevComponents.Editors.DoubleInput
        Me.BONUS_RATIO = New DevComponents.Editors.IntegerInput
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.Label10 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tishi = New System.Windows.Forms.Label
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.PRINT_REPORT_NUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.jinfeizhuan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.BONUSTOMONEY_RATIO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BONUS_RATIO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CARD_TYPE2
        '
        Me.CARD_TYPE2.AutoSize = True
        Me.CARD_TYPE2.Enabled = False
        Me.CARD_TYPE2.Location = New System.Drawing.Point(829, 555)
        Me.CARD_TYPE2.Name = "CARD_TYPE2"
        Me.CARD_TYPE2.Size = New System.Drawing.Size(143, 16)
        Me.CARD_TYPE2.TabIndex = 142
        Me.CARD_TYPE2.Tag = "3"
        Me.CARD_TYPE2.Text = "非接触式IC卡（M1卡）"
        Me.CARD_TYPE2.UseVisualStyleBackColor = True
        Me.CARD_TYPE2.Visible = False
        '
        'CARD_TYPE1
        '
        Me.CARD_TYPE1.AutoSize = True
        Me.CARD_TYPE1.Enabled = False
        Me.CARD_TYPE1.Location = New System.Drawing.Point(662, 555)
        Me.CARD_TYPE1.Name = "CARD_TYPE1"
        Me.CARD_TYPE1.Size = New System.Drawing.Size(161, 16)
        Me.CARD_TYPE1.TabIndex = 141
        Me.CARD_TYPE1.Tag = "2"
        Me.CARD_TYPE1.Text = "接触式IC卡（4442/4428）"
        Me.CARD_TYPE1.UseVisualStyleBackColor = True
        Me.CARD_TYPE1.Visible = False
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelEx5.Controls.Add(Me.Label35)
        Me.PanelEx5.Controls.Add(Me.tishi_wenti)
        Me.PanelEx5.Controls.Add(Me.password_huida)
        Me.PanelEx5.Controls.Add(Me.Label34)
        Me.PanelEx5.Controls.Add(Me.Reg_No)
        Me.PanelEx5.Controls.Add(Me.Label33)
        Me.PanelEx5.Controls.Add(Me.Label32)
        Me.PanelEx5.Controls.Add(Me.Label16)
        Me.PanelEx5.Controls.Add(Me.Label22)
        Me.PanelEx5.Location = New System.Drawing.Point(493, 372)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(479, 155)
        '
        '
        '
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 140
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(36, 82)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(425, 12)
        Me.Label35.TabIndex = 20
        Me.Label35.Text = "友情提示：为了方便今后使用软件过程中登陆密码忘记，我们建议您设置该项。"
        '
        'tishi_wenti
        '
        Me.tishi_wenti.Border.Class = "TextBoxBorder"
        Me.tishi_wenti.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.tishi_wenti.Location = New System.Drawing.Point(123, 32)
        Me.tishi_wenti.MaxLength = 60
        Me.tishi_wenti.Name = "tishi_wenti"
        Me.tishi_wenti.Size = New System.Drawing.Size(296, 21)
        Me.tishi_wenti.TabIndex = 20
        '
        'password_huida
        '
        Me.password_huida.Border.Class = "TextBoxBorder"
        Me.password_huida.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.password_huida.Location = New System.Drawing.Point(123, 56)
        Me.password_huida.MaxLength = 60
        Me.password_huida.Name = "password_huida"
        Me.password_huida.Size = New System.Drawing.Size(296, 21)
        Me.password_huida.TabIndex = 17
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(36, 60)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 12)
        Me.Label34.TabIndex = 19
        Me.Label34.Text = "密码问题回答："
        '
        'Reg_No
        '
        Me.Reg_No.Border.Class = "TextBoxBorder"
        Me.Reg_No.Location = New System.Drawing.Point(123, 120)
        Me.Reg_No.MaxLength = 64
        Me.Reg_No.Name = "Reg_No"
        Me.Reg_No.Size = New System.Drawing.Size(296, 21)
        Me.Reg_No.TabIndex = 18
        Me.Reg_No.Text = "  "
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label33.Location = New System.Drawing.Point(26, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(161, 12)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "十、系统登陆密码找回设置"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(37, 38)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(89, 12)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "密码提示问题："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(25, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(122, 12)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "十一、系统其它设置"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(38, 125)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "系统注册码？"
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelEx7.Controls.Add(Me.tishi)
        Me.PanelEx7.Controls.Add(Me.Panel12)
        Me.PanelEx7.Controls.Add(Me.Panel11)
        Me.PanelEx7.Controls.Add(Me.Label31)
        Me.PanelEx7.Controls.Add(Me.Label30)
        Me.PanelEx7.Controls.Add(Me.Label26)
        Me.PanelEx7.Controls.Add(Me.Panel7)
        Me.PanelEx7.Controls.Add(Me.Label23)
        Me.PanelEx7.Controls.Add(Me.Label21)
        Me.PanelEx7.Location = New System.Drawing.Point(493, 186)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(479, 189)
        '
        '
        '
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 143
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Openthebox1)
        Me.Panel12.Controls.Add(Me.Openthebox2)
        Me.Panel12.Controls.Add(Me.Openthebox3)
        Me.Panel12.Location = New System.Drawing.Point(28, 71)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(388, 66)
        Me.Panel12.TabIndex = 21
        '
        'Openthebox1
        '
        Me.Openthebox1.AutoSize = True
        Me.Openthebox1.Location = New System.Drawing.Point(3, 3)
        Me.Openthebox1.Name = "Openthebox1"
        Me.Openthebox1.Size = New System.Drawing.Size(245, 16)
        Me.Openthebox1.TabIndex = 9
        Me.Openthebox1.Tag = "1"
        Me.Openthebox1.Text = "1、消费时是否打开钱箱(针对串口打印机)"
        Me.Openthebox1.UseVisualStyleBackColor = True
        '
        'Openthebox2
        '
        Me.Openthebox2.AutoSize = True
        Me.Openthebox2.Location = New System.Drawing.Point(3, 25)
        Me.Openthebox2.Name = "Openthebox2"
        Me.Openthebox2.Size = New System.Drawing.Size(239, 16)
        Me.Openthebox2.TabIndex = 10
        Me.Openthebox2.Tag = "2"
        Me.Openthebox2.Text = "2、消费时是否打开钱箱(针对USB打印机)"
        Me.Openthebox2.UseVisualStyleBackColor = True
        '
        'Openthebox3
        '
        Me.Openthebox3.AutoSize = True
        Me.Openthebox3.Checked = True
        Me.Openthebox3.Location = New System.Drawing.Point(3, 47)
        Me.Openthebox3.Name = "Openthebox3"
        Me.Openthebox3.Size = New System.Drawing.Size(89, 16)
        Me.Openthebox3.TabIndex = 11
        Me.Openthebox3.TabStop = True
        Me.Openthebox3.Tag = "3"
        Me.Openthebox3.Text = "3、没有钱箱"
        Me.Openthebox3.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Cross_Shop1)
        Me.Panel11.Controls.Add(Me.Cross_Shop2)
        Me.Panel11.Location = New System.Drawing.Point(291, 157)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(98, 21)
        Me.Panel11.TabIndex = 14
        '
        'Cross_Shop1
        '
        Me.Cross_Shop1.AutoSize = True
        Me.Cross_Shop1.Checked = True
        Me.Cross_Shop1.Location = New System.Drawing.Point(3, 3)
        Me.Cross_Shop1.Name = "Cross_Shop1"
        Me.Cross_Shop1.Size = New System.Drawing.Size(35, 16)
        Me.Cross_Shop1.TabIndex = 9
        Me.Cross_Shop1.TabStop = True
        Me.Cross_Shop1.Tag = "Y"
        Me.Cross_Shop1.Text = "是"
        Me.Cross_Shop1.UseVisualStyleBackColor = True
        '
        'Cross_Shop2
        '
        Me.Cross_Shop2.AutoSize = True
        Me.Cross_Shop2.Location = New System.Drawing.Point(55, 3)
        Me.Cross_Shop2.Name = "Cross_Shop2"
        Me.Cross_Shop2.Size = New System.Drawing.Size(35, 16)
        Me.Cross_Shop2.TabIndex = 10
        Me.Cross_Shop2.Tag = "N"
        Me.Cross_Shop2.Text = "否"
        Me.Cross_Shop2.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(30, 165)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(155, 12)
        Me.Label31.TabIndex = 15
        Me.Label31.Text = "是否支持查询会员跨店消费?"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label30.Location = New System.Drawing.Point(26, 143)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 12)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "九、跨店设置"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label26.Location = New System.Drawing.Point(26, 52)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(83, 12)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "八、钱箱设置"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.MemberAppointment)
        Me.Panel7.Controls.Add(Me.MemberAppointment1)
        Me.Panel7.Location = New System.Drawing.Point(290, 25)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(98, 21)
        Me.Panel7.TabIndex = 7
        '
        'MemberAppointment
        '
        Me.MemberAppointment.AutoSize = True
        Me.MemberAppointment.Checked = True
        Me.MemberAppointment.Location = New System.Drawing.Point(3, 3)
        Me.MemberAppointment.Name = "MemberAppointment"
        Me.MemberAppointment.Size = New System.Drawing.Size(35, 16)
        Me.MemberAppointment.TabIndex = 9
        Me.MemberAppointment.TabStop = True
        Me.MemberAppointment.Tag = "Y"
        Me.MemberAppointment.Text = "是"
        Me.MemberAppointment.UseVisualStyleBackColor = True
        '
        'MemberAppointment1
        '
        Me.MemberAppointment1.AutoSize = True
        Me.MemberAppointment1.Location = New System.Drawing.Point(55, 3)
        Me.MemberAppointment1.Name = "MemberAppointment1"
        Me.MemberAppointment1.Size = New System.Drawing.Size(35, 16)
        Me.MemberAppointment1.TabIndex = 10
        Me.MemberAppointment1.Tag = "N"
        Me.MemberAppointment1.Text = "否"
        Me.MemberAppointment1.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(25, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(191, 12)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "是否对会员刷卡服务进行自动预约?"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label21.Location = New System.Drawing.Point(25, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 12)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "七、服务预约"
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelEx4.Controls.Add(Me.Label25)
        Me.PanelEx4.Controls.Add(Me.CARD_TYPE)
        Me.PanelEx4.Controls.Add(Me.Panel6)
        Me.PanelEx4.Controls.Add(Me.Label5)
        Me.PanelEx4.Controls.Add(Me.Label18)
        Me.PanelEx4.Controls.Add(Me.Label20)
        Me.PanelEx4.Controls.Add(Me.Label19)
        Me.PanelEx4.Controls.Add(Me.Panel5)
        Me.PanelEx4.Location = New System.Drawing.Point(493, 46)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(479, 142)
        '
        '
        '
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 139
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(26, 105)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(263, 12)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "提示：该项请在系统设置-员工设置中进行设置！"
        '
        'CARD_TYPE
        '
        Me.CARD_TYPE.AutoSize = True
        Me.CARD_TYPE.Checked = True
        Me.CARD_TYPE.Location = New System.Drawing.Point(27, 42)
        Me.CARD_TYPE.Name = "CARD_TYPE"
        Me.CARD_TYPE.Size = New System.Drawing.Size(221, 16)
        Me.CARD_TYPE.TabIndex = 15
        Me.CARD_TYPE.TabStop = True
        Me.CARD_TYPE.Tag = "1"
        Me.CARD_TYPE.Text = "磁条卡/条形码卡/ID卡/手动输入卡号"
        Me.CARD_TYPE.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton3)
        Me.Panel6.Controls.Add(Me.RadioButton4)
        Me.Panel6.Location = New System.Drawing.Point(291, 110)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(98, 21)
        Me.Panel6.TabIndex = 7
        Me.Panel6.Visible = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton3.TabIndex = 9
        Me.RadioButton3.Tag = "Y"
        Me.RadioButton3.Text = "是"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton4.TabIndex = 10
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "N"
        Me.RadioButton4.Text = "否"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(25, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "五、会员卡类型设置"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(25, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(109, 12)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "六、员工提成设置"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(25, 93)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 12)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "1、是否对员工充值提成?"
        Me.Label20.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(26, 116)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(161, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "2、是否对员工服务消费提成?"
        Me.Label19.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RadioButton2)
        Me.Panel5.Controls.Add(Me.RadioButton1)
        Me.Panel5.Location = New System.Drawing.Point(291, 86)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(98, 21)
        Me.Panel5.TabIndex = 7
        Me.Panel5.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton2.TabIndex = 9
        Me.RadioButton2.Tag = "Y"
        Me.RadioButton2.Text = "是"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 10
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "N"
        Me.RadioButton1.Text = "否"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelEx3.Controls.Add(Me.REPORT_ADDRESS)
        Me.PanelEx3.Controls.Add(Me.Label17)
        Me.PanelEx3.Controls.Add(Me.REPORT_TITLE)
        Me.PanelEx3.Controls.Add(Me.REPORT_TEL)
        Me.PanelEx3.Controls.Add(Me.PRINT_REPORT_NUM)
        Me.PanelEx3.Controls.Add(Me.Label4)
        Me.PanelEx3.Controls.Add(Me.Label15)
        Me.PanelEx3.Controls.Add(Me.Label14)
        Me.PanelEx3.Controls.Add(Me.Label13)
        Me.PanelEx3.Location = New System.Drawing.Point(12, 372)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(482, 155)
        '
        '
        '
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 138
        '
        'REPORT_ADDRESS
        '
        Me.REPORT_ADDRESS.Border.Class = "TextBoxBorder"
        Me.REPORT_ADDRESS.Location = New System.Drawing.Point(131, 90)
        Me.REPORT_ADDRESS.MaxLength = 60
        Me.REPORT_ADDRESS.Name = "REPORT_ADDRESS"
        Me.REPORT_ADDRESS.Size = New System.Drawing.Size(274, 21)
        Me.REPORT_ADDRESS.TabIndex = 16
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 93)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 12)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "3、所在地址？"
        '
        'REPORT_TITLE
        '
        Me.REPORT_TITLE.Border.Class = "TextBoxBorder"
        Me.REPORT_TITLE.Location = New System.Drawing.Point(131, 40)
        Me.REPORT_TITLE.MaxLength = 70
        Me.REPORT_TITLE.Name = "REPORT_TITLE"
        Me.REPORT_TITLE.Size = New System.Drawing.Size(274, 21)
        Me.REPORT_TITLE.TabIndex = 12
        '
        'REPORT_TEL
        '
        Me.REPORT_TEL.Border.Class = "TextBoxBorder"
        Me.REPORT_TEL.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.REPORT_TEL.Location = New System.Drawing.Point(131, 65)
        Me.REPORT_TEL.MaxLength = 60
        Me.REPORT_TEL.Name = "REPORT_TEL"
        Me.REPORT_TEL.Size = New System.Drawing.Size(274, 21)
        Me.REPORT_TEL.TabIndex = 13
        '
        'PRINT_REPORT_NUM
        '
        '
        '
        '
        Me.PRINT_REPORT_NUM.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.PRINT_REPORT_NUM.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PRINT_REPORT_NUM.Location = New System.Drawing.Point(131, 115)
        Me.PRINT_REPORT_NUM.MinValue = 0
        Me.PRINT_REPORT_NUM.Name = "PRINT_REPORT_NUM"
        Me.PRINT_REPORT_NUM.ShowUpDown = True
        Me.PRINT_REPORT_NUM.Size = New System.Drawing.Size(80, 21)
        Me.PRINT_REPORT_NUM.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "四、小票打印设置"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 12)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "4、打印份数？"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 12)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "2、联系方式？"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(20, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "1、小票的抬头？"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelEx2.Controls.Add(Me.Panel8)
        Me.PanelEx2.Controls.Add(Me.Label24)
        Me.PanelEx2.Controls.Add(Me.Panel4)
        Me.PanelEx2.Controls.Add(Me.Panel3)
        Me.PanelEx2.Controls.Add(Me.Panel1)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.Label12)
        Me.PanelEx2.Controls.Add(Me.Label11)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Location = New System.Drawing.Point(12, 186)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(482, 189)
        '
        '
        '
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 137
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.RadioButton5)
        Me.Panel8.Controls.Add(Me.RadioButton6)
        Me.Panel8.Location = New System.Drawing.Point(269, 162)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(98, 21)
        Me.Panel8.TabIndex = 7
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton5.TabIndex = 9
        Me.RadioButton5.Tag = "Y"
        Me.RadioButton5.Text = "是"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton6.TabIndex = 10
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "N"
        Me.RadioButton6.Text = "否"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(21, 166)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(215, 12)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "4、结算时自动将商品加入到购买列表？"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PAY_TYPE)
        Me.Panel4.Controls.Add(Me.PAY_TYPE1)
        Me.Panel4.Controls.Add(Me.PAY_TYPE2)
        Me.Panel4.Location = New System.Drawing.Point(35, 93)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(388, 69)
        Me.Panel4.TabIndex = 7
        '
        'PAY_TYPE
        '
        Me.PAY_TYPE.AutoSize = True
        Me.PAY_TYPE.Checked = True
        Me.PAY_TYPE.Location = New System.Drawing.Point(3, 3)
        Me.PAY_TYPE.Name = "PAY_TYPE"
        Me.PAY_TYPE.Size = New System.Drawing.Size(323, 16)
        Me.PAY_TYPE.TabIndex = 9
        Me.PAY_TYPE.TabStop = True
        Me.PAY_TYPE.Tag = "1"
        Me.PAY_TYPE.Text = "手工结算：手工输入总消费金额（消费时无需选择商品）"
        Me.PAY_TYPE.UseVisualStyleBackColor = True
        '
        'PAY_TYPE1
        '
        Me.PAY_TYPE1.AutoSize = True
        Me.PAY_TYPE1.Location = New System.Drawing.Point(3, 25)
        Me.PAY_TYPE1.Name = "PAY_TYPE1"
        Me.PAY_TYPE1.Size = New System.Drawing.Size(323, 16)
        Me.PAY_TYPE1.TabIndex = 10
        Me.PAY_TYPE1.Tag = "2"
        Me.PAY_TYPE1.Text = "订单结算：由商品算出消费金额（消费时需要选择商品）"
        Me.PAY_TYPE1.UseVisualStyleBackColor = True
        '
        'PAY_TYPE2
        '
        Me.PAY_TYPE2.AutoSize = True
        Me.PAY_TYPE2.Location = New System.Drawing.Point(3, 47)
        Me.PAY_TYPE2.Name = "PAY_TYPE2"
        Me.PAY_TYPE2.Size = New System.Drawing.Size(143, 16)
        Me.PAY_TYPE2.TabIndex = 11
        Me.PAY_TYPE2.Tag = "3"
        Me.PAY_TYPE2.Text = "按次结算：按次数结算"
        Me.PAY_TYPE2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CAN_MODIFI_DISCOUNT1)
        Me.Panel3.Controls.Add(Me.CAN_MODIFI_DISCOUNT)
        Me.Panel3.Location = New System.Drawing.Point(223, 61)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 21)
        Me.Panel3.TabIndex = 6
        '
        'CAN_MODIFI_DISCOUNT1
        '
        Me.CAN_MODIFI_DISCOUNT1.AutoSize = True
        Me.CAN_MODIFI_DISCOUNT1.Location = New System.Drawing.Point(90, 2)
        Me.CAN_MODIFI_DISCOUNT1.Name = "CAN_MODIFI_DISCOUNT1"
        Me.CAN_MODIFI_DISCOUNT1.Size = New System.Drawing.Size(95, 16)
        Me.CAN_MODIFI_DISCOUNT1.TabIndex = 8
        Me.CAN_MODIFI_DISCOUNT1.Tag = "N"
        Me.CAN_MODIFI_DISCOUNT1.Text = "系统自动算出"
        Me.CAN_MODIFI_DISCOUNT1.UseVisualStyleBackColor = True
        '
        'CAN_MODIFI_DISCOUNT
        '
        Me.CAN_MODIFI_DISCOUNT.AutoSize = True
        Me.CAN_MODIFI_DISCOUNT.Checked = True
        Me.CAN_MODIFI_DISCOUNT.Location = New System.Drawing.Point(4, 2)
        Me.CAN_MODIFI_DISCOUNT.Name = "CAN_MODIFI_DISCOUNT"
        Me.CAN_MODIFI_DISCOUNT.Size = New System.Drawing.Size(71, 16)
        Me.CAN_MODIFI_DISCOUNT.TabIndex = 7
        Me.CAN_MODIFI_DISCOUNT.TabStop = True
        Me.CAN_MODIFI_DISCOUNT.Tag = "Y"
        Me.CAN_MODIFI_DISCOUNT.Text = "可以修改"
        Me.CAN_MODIFI_DISCOUNT.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CAN_MODIFI_BONUS1)
        Me.Panel1.Controls.Add(Me.CAN_MODIFI_BONUS)
        Me.Panel1.Location = New System.Drawing.Point(223, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 21)
        Me.Panel1.TabIndex = 6
        '
        'CAN_MODIFI_BONUS1
        '
        Me.CAN_MODIFI_BONUS1.AutoSize = True
        Me.CAN_MODIFI_BONUS1.Location = New System.Drawing.Point(90, 3)
        Me.CAN_MODIFI_BONUS1.Name = "CAN_MODIFI_BONUS1"
        Me.CAN_MODIFI_BONUS1.Size = New System.Drawing.Size(95, 16)
        Me.CAN_MODIFI_BONUS1.TabIndex = 4
        Me.CAN_MODIFI_BONUS1.Tag = "N"
        Me.CAN_MODIFI_BONUS1.Text = "系统自动算出"
        Me.CAN_MODIFI_BONUS1.UseVisualStyleBackColor = True
        '
        'CAN_MODIFI_BONUS
        '
        Me.CAN_MODIFI_BONUS.AutoSize = True
        Me.CAN_MODIFI_BONUS.Checked = True
        Me.CAN_MODIFI_BONUS.Location = New System.Drawing.Point(4, 3)
        Me.CAN_MODIFI_BONUS.Name = "CAN_MODIFI_BONUS"
        Me.CAN_MODIFI_BONUS.Size = New System.Drawing.Size(71, 16)
        Me.CAN_MODIFI_BONUS.TabIndex = 3
        Me.CAN_MODIFI_BONUS.TabStop = True
        Me.CAN_MODIFI_BONUS.Tag = "Y"
        Me.CAN_MODIFI_BONUS.Text = "可以修改"
        Me.CAN_MODIFI_BONUS.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "三、会员消费操作设置"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(131, 12)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "3、默认消费结算方式？"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(21, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 12)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "2、结算时能否修改折扣？"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(21, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(143, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "1、结算时能否修改积分？"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CAN_MODIFI_MONEY1)
        Me.Panel2.Controls.Add(Me.CAN_MODIFI_MONEY)
        Me.Panel2.Location = New System.Drawing.Point(141, 550)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 21)
        Me.Panel2.TabIndex = 134
        Me.Panel2.Visible = False
        '
        'CAN_MODIFI_MONEY1
        '
        Me.CAN_MODIFI_MONEY1.AutoSize = True
        Me.CAN_MODIFI_MONEY1.Location = New System.Drawing.Point(90, 4)
        Me.CAN_MODIFI_MONEY1.Name = "CAN_MODIFI_MONEY1"
        Me.CAN_MODIFI_MONEY1.Size = New System.Drawing.Size(95, 16)
        Me.CAN_MODIFI_MONEY1.TabIndex = 6
        Me.CAN_MODIFI_MONEY1.Tag = "N"
        Me.CAN_MODIFI_MONEY1.Text = "系统自动算出"
        Me.CAN_MODIFI_MONEY1.UseVisualStyleBackColor = True
        '
        'CAN_MODIFI_MONEY
        '
        Me.CAN_MODIFI_MONEY.AutoSize = True
        Me.CAN_MODIFI_MONEY.Checked = True
        Me.CAN_MODIFI_MONEY.Location = New System.Drawing.Point(4, 4)
        Me.CAN_MODIFI_MONEY.Name = "CAN_MODIFI_MONEY"
        Me.CAN_MODIFI_MONEY.Size = New System.Drawing.Size(71, 16)
        Me.CAN_MODIFI_MONEY.TabIndex = 5
        Me.CAN_MODIFI_MONEY.TabStop = True
        Me.CAN_MODIFI_MONEY.Tag = "Y"
        Me.CAN_MODIFI_MONEY.Text = "可以修改"
        Me.CAN_MODIFI_MONEY.UseVisualStyleBackColor = True
        Me.CAN_MODIFI_MONEY.Visible = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelEx1.Controls.Add(Me.jinfeizhuan)
        Me.PanelEx1.Controls.Add(Me.Label27)
        Me.PanelEx1.Controls.Add(Me.Label28)
        Me.PanelEx1.Controls.Add(Me.Panel10)
        Me.PanelEx1.Controls.Add(Me.Label29)
        Me.PanelEx1.Controls.Add(Me.BONUSTOMONEY_RATIO)
        Me.PanelEx1.Controls.Add(Me.BONUS_RATIO)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Location = New System.Drawing.Point(12, 46)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(482, 142)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 136
        '
        'jinfeizhuan
        '
        '
        '
        '
        Me.jinfeizhuan.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.jinfeizhuan.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.jinfeizhuan.Increment = 1
        Me.jinfeizhuan.Location = New System.Drawing.Point(294, 116)
        Me.jinfeizhuan.MinValue = 0
        Me.jinfeizhuan.Name = "jinfeizhuan"
        Me.jinfeizhuan.ShowUpDown = True
        Me.jinfeizhuan.Size = New System.Drawing.Size(80, 21)
        Me.jinfeizhuan.TabIndex = 19
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 121)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(263, 12)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "2、会员积分转介绍多少现金可以兑换一个积分？"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label28.Location = New System.Drawing.Point(19, 77)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(122, 12)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "二、会员积分转介绍"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton7)
        Me.Panel10.Controls.Add(Me.RadioButton8)
        Me.Panel10.Location = New System.Drawing.Point(250, 90)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(98, 21)
        Me.Panel10.TabIndex = 17
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton7.TabIndex = 9
        Me.RadioButton7.Tag = "Y"
        Me.RadioButton7.Text = "是"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton8.TabIndex = 10
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "N"
        Me.RadioButton8.Text = "否"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 98)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(191, 12)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "1、是否开启会员积分转介绍功能？"
        '
        'BONUSTOMONEY_RATIO
        '
        '
        '
        '
        Me.BONUSTOMONEY_RATIO.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.BONUSTOMONEY_RATIO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BONUSTOMONEY_RATIO.Increment = 1
        Me.BONUSTOMONEY_RATIO.Location = New System.Drawing.Point(200, 53)
        Me.BONUSTOMONEY_RATIO.MinValue = 0
        Me.BONUSTOMONEY_RATIO.Name = "BONUSTOMONEY_RATIO"
        Me.BONUSTOMONEY_RATIO.ShowUpDown = True
        Me.BONUSTOMONEY_RATIO.Size = New System.Drawing.Size(80, 21)
        Me.BONUSTOMONEY_RATIO.TabIndex = 2
        '
        'BONUS_RATIO
        '
        '
        '
        '
        Me.BONUS_RATIO.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.BONUS_RATIO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BONUS_RATIO.Location = New System.Drawing.Point(200, 29)
        Me.BONUS_RATIO.MinValue = 0
        Me.BONUS_RATIO.Name = "BONUS_RATIO"
        Me.BONUS_RATIO.ShowUpDown = True
        Me.BONUS_RATIO.Size = New System.Drawing.Size(80, 21)
        Me.BONUS_RATIO.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(173, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "2、1个积分可兑换多少元现金？"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(286, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "不需要积分请设置为0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(173, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "1、每消费多少元获取1个积分？"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "一、积分兑换比率"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.ButtonX2.Location = New System.Drawing.Point(400, 536)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(186, 39)
        Me.ButtonX2.TabIndex = 135
        Me.ButtonX2.Text = "保存设置"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 539)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(167, 12)
        Me.Label10.TabIndex = 133
        Me.Label10.Text = "4、结算时能否修改商品金额？"
        Me.Label10.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(954, 7)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 132
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources._42
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(954, 7)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 131
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox3.Location = New System.Drawing.Point(0, 581)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(985, 10)
        Me.PictureBox3.TabIndex = 130
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(985, 549)
        Me.PictureBox2.TabIndex = 129
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.xitongjibenshezhi
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(985, 41)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.BackColor = System.Drawing.Color.Transparent
        Me.tishi.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.Red
        Me.tishi.Location = New System.Drawing.Point(144, 10)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(317, 12)
        Me.tishi.TabIndex = 271
        Me.tishi.Text = "该功能只针对付费用户，您是免费版用户不能使用该功能！"
        '
        'BaseSet1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 591)
        Me.Controls.Add(Me.CARD_TYPE2)
        Me.Controls.Add(Me.CARD_TYPE1)
        Me.Controls.Add(Me.PanelEx5)
        Me.Controls.Add(Me.PanelEx7)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BaseSet1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "系统基本设置"
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.PRINT_REPORT_NUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.jinfeizhuan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.BONUSTOMONEY_RATIO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BONUS_RATIO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CARD_TYPE2 As System.Windows.Forms.RadioButton
    Friend WithEvents CARD_TYPE1 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents tishi_wenti As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents password_huida As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Reg_No As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Openthebox1 As System.Windows.Forms.RadioButton
    Friend WithEvents Openthebox2 As System.Windows.Forms.RadioButton
    Friend WithEvents Openthebox3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Cross_Shop1 As System.Windows.Forms.RadioButton
    Friend WithEvents Cross_Shop2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents MemberAppointment As System.Windows.Forms.RadioButton
    Friend WithEvents MemberAppointment1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CARD_TYPE As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents REPORT_ADDRESS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents REPORT_TITLE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents REPORT_TEL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRINT_REPORT_NUM As DevComponents.Editors.IntegerInput
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PAY_TYPE As System.Windows.Forms.RadioButton
    Friend WithEvents PAY_TYPE1 As System.Windows.Forms.RadioButton
    Friend WithEvents PAY_TYPE2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CAN_MODIFI_DISCOUNT1 As System.Windows.Forms.RadioButton
    Friend WithEvents CAN_MODIFI_DISCOUNT As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CAN_MODIFI_BONUS1 As System.Windows.Forms.RadioButton
    Friend WithEvents CAN_MODIFI_BONUS As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CAN_MODIFI_MONEY1 As System.Windows.Forms.RadioButton
    Friend WithEvents CAN_MODIFI_MONEY As System.Windows.Forms.RadioButton
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents jinfeizhuan As DevComponents.Editors.DoubleInput
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents BONUSTOMONEY_RATIO As DevComponents.Editors.DoubleInput
    Friend WithEvents BONUS_RATIO As DevComponents.Editors.IntegerInput
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tishi As System.Windows.Forms.Label
End Class
