<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MsmSet1
    Inherits System.Windows.Forms.Form

    '窗体重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MsmSet1))
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.IS_SEND_DEAL_SMS = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.IS_SEND_CHARGE_SMS = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.IS_SEND_NEWMEMBER_SMS = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.SMS_SEND_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.pingtai1 = New System.Windows.Forms.RadioButton
        Me.pingtai2 = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.SMS_PASSWORD = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SMS_ACCOUT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(949, 7)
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
        Me.PictureBox4.Location = New System.Drawing.Point(949, 7)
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
        Me.PictureBox3.Location = New System.Drawing.Point(0, 488)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(980, 10)
        Me.PictureBox3.TabIndex = 130
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(980, 457)
        Me.PictureBox2.TabIndex = 129
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.duanxingshezhi
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(981, 41)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Label9)
        Me.PanelEx1.Controls.Add(Me.IS_SEND_DEAL_SMS)
        Me.PanelEx1.Controls.Add(Me.IS_SEND_CHARGE_SMS)
        Me.PanelEx1.Controls.Add(Me.IS_SEND_NEWMEMBER_SMS)
        Me.PanelEx1.Controls.Add(Me.SMS_SEND_NAME)
        Me.PanelEx1.Controls.Add(Me.Label11)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Location = New System.Drawing.Point(12, 234)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(957, 179)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 134
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(115, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(455, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "2)跟据国家对短信要求；请在署名中前后加上""【""""】"",否则会有发送收不到的情况。"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(79, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(515, 12)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "提示：1)只有在填写了会员手机号的情况下，才会发送短信。 2)署名会自动加到短信内容最后。"
        '
        'IS_SEND_DEAL_SMS
        '
        Me.IS_SEND_DEAL_SMS.Checked = True
        Me.IS_SEND_DEAL_SMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IS_SEND_DEAL_SMS.CheckValue = "Y"
        Me.IS_SEND_DEAL_SMS.Location = New System.Drawing.Point(468, 52)
        Me.IS_SEND_DEAL_SMS.Name = "IS_SEND_DEAL_SMS"
        Me.IS_SEND_DEAL_SMS.Size = New System.Drawing.Size(191, 23)
        Me.IS_SEND_DEAL_SMS.TabIndex = 6
        Me.IS_SEND_DEAL_SMS.Text = "会员消费后发送提示短信"
        '
        'IS_SEND_CHARGE_SMS
        '
        Me.IS_SEND_CHARGE_SMS.Checked = True
        Me.IS_SEND_CHARGE_SMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IS_SEND_CHARGE_SMS.CheckValue = "Y"
        Me.IS_SEND_CHARGE_SMS.Location = New System.Drawing.Point(281, 52)
        Me.IS_SEND_CHARGE_SMS.Name = "IS_SEND_CHARGE_SMS"
        Me.IS_SEND_CHARGE_SMS.Size = New System.Drawing.Size(191, 23)
        Me.IS_SEND_CHARGE_SMS.TabIndex = 5
        Me.IS_SEND_CHARGE_SMS.Text = "会员充值后发送提示短信"
        '
        'IS_SEND_NEWMEMBER_SMS
        '
        Me.IS_SEND_NEWMEMBER_SMS.Checked = True
        Me.IS_SEND_NEWMEMBER_SMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IS_SEND_NEWMEMBER_SMS.CheckValue = "Y"
        Me.IS_SEND_NEWMEMBER_SMS.Location = New System.Drawing.Point(79, 52)
        Me.IS_SEND_NEWMEMBER_SMS.Name = "IS_SEND_NEWMEMBER_SMS"
        Me.IS_SEND_NEWMEMBER_SMS.Size = New System.Drawing.Size(191, 23)
        Me.IS_SEND_NEWMEMBER_SMS.TabIndex = 4
        Me.IS_SEND_NEWMEMBER_SMS.Text = "新建会员后发送提示短信"
        '
        'SMS_SEND_NAME
        '
        Me.SMS_SEND_NAME.Border.Class = "TextBoxBorder"
        Me.SMS_SEND_NAME.Location = New System.Drawing.Point(200, 91)
        Me.SMS_SEND_NAME.MaxLength = 15
        Me.SMS_SEND_NAME.Name = "SMS_SEND_NAME"
        Me.SMS_SEND_NAME.Size = New System.Drawing.Size(234, 21)
        Me.SMS_SEND_NAME.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(81, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "2、短信发送设置"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(81, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "发送短信时的署名："
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.pingtai1)
        Me.PanelEx2.Controls.Add(Me.pingtai2)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.ButtonX4)
        Me.PanelEx2.Controls.Add(Me.SMS_PASSWORD)
        Me.PanelEx2.Controls.Add(Me.SMS_ACCOUT)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.Label10)
        Me.PanelEx2.Controls.Add(Me.Label6)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Location = New System.Drawing.Point(12, 46)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(957, 182)
        '
        '
        '
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 135
        '
        'pingtai1
        '
        Me.pingtai1.AutoSize = True
        Me.pingtai1.Checked = True
        Me.pingtai1.Location = New System.Drawing.Point(154, 58)
        Me.pingtai1.Name = "pingtai1"
        Me.pingtai1.Size = New System.Drawing.Size(107, 16)
        Me.pingtai1.TabIndex = 239
        Me.pingtai1.TabStop = True
        Me.pingtai1.Text = "短信平台1（0）"
        Me.pingtai1.UseVisualStyleBackColor = True
        '
        'pingtai2
        '
        Me.pingtai2.AutoSize = True
        Me.pingtai2.Location = New System.Drawing.Point(306, 58)
        Me.pingtai2.Name = "pingtai2"
        Me.pingtai2.Size = New System.Drawing.Size(107, 16)
        Me.pingtai2.TabIndex = 238
        Me.pingtai2.Text = "短信平台2（8）"
        Me.pingtai2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(85, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "平台选择："
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX4.Location = New System.Drawing.Point(514, 88)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(308, 23)
        Me.ButtonX4.TabIndex = 3
        Me.ButtonX4.Text = "验证短信账号是否有效 及 查询账号余额"
        '
        'SMS_PASSWORD
        '
        Me.SMS_PASSWORD.Border.Class = "TextBoxBorder"
        Me.SMS_PASSWORD.Location = New System.Drawing.Point(367, 90)
        Me.SMS_PASSWORD.MaxLength = 30
        Me.SMS_PASSWORD.Name = "SMS_PASSWORD"
        Me.SMS_PASSWORD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.SMS_PASSWORD.Size = New System.Drawing.Size(130, 21)
        Me.SMS_PASSWORD.TabIndex = 2
        '
        'SMS_ACCOUT
        '
        Me.SMS_ACCOUT.Border.Class = "TextBoxBorder"
        Me.SMS_ACCOUT.Location = New System.Drawing.Point(149, 92)
        Me.SMS_ACCOUT.MaxLength = 30
        Me.SMS_ACCOUT.Name = "SMS_ACCOUT"
        Me.SMS_ACCOUT.Size = New System.Drawing.Size(130, 21)
        Me.SMS_ACCOUT.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(304, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "账号密码："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(86, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "短信账号："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(117, 156)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(491, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "4）注意如果获取短信账号后，首先需要选择""平台类型""如果不清楚请联系软件服务提供商。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(81, 135)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(707, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "提示：1)只有正确的设置了短信账号，才能发送短信。 2)短信账号购买请联系软件供应商。  3)只有在联网的情况下才能发送短信。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(81, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "1、企业账号设置"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX1.Location = New System.Drawing.Point(395, 428)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(173, 52)
        Me.ButtonX1.TabIndex = 133
        Me.ButtonX1.Text = "保存设置"
        '
        'MsmSet1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 498)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MsmSet1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "短信设置"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents IS_SEND_DEAL_SMS As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents IS_SEND_CHARGE_SMS As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents IS_SEND_NEWMEMBER_SMS As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents SMS_SEND_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pingtai1 As System.Windows.Forms.RadioButton
    Friend WithEvents pingtai2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SMS_PASSWORD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SMS_ACCOUT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
End Class
