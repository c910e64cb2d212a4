<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tuihuozhifu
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
        Me.CheckPrint1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.XIAOFEIConsumePWD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TUIHUOZhaoLing = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SHITUIXIANJIN_CASH = New DevComponents.Editors.DoubleInput()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SHITUI_MONEY = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.KOUCHU_CARD_BALANCE1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.kaleiyue = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.SHITUIXIANJIN_CASH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckPrint1
        '
        Me.CheckPrint1.Checked = True
        Me.CheckPrint1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPrint1.CheckValue = "Y"
        Me.CheckPrint1.Location = New System.Drawing.Point(214, 308)
        Me.CheckPrint1.Name = "CheckPrint1"
        Me.CheckPrint1.Size = New System.Drawing.Size(168, 23)
        Me.CheckPrint1.TabIndex = 2
        Me.CheckPrint1.Text = "支付成功后，打印小票"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(143, 314)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "打印小票："
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(222, 346)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(106, 40)
        Me.ButtonX2.TabIndex = 4
        Me.ButtonX2.Text = "放弃退货"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(110, 346)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(106, 40)
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "确定退货"
        '
        'XIAOFEIConsumePWD
        '
        '
        '
        '
        Me.XIAOFEIConsumePWD.Border.Class = "TextBoxBorder"
        Me.XIAOFEIConsumePWD.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.XIAOFEIConsumePWD.Location = New System.Drawing.Point(212, 266)
        Me.XIAOFEIConsumePWD.MaxLength = 50
        Me.XIAOFEIConsumePWD.Name = "XIAOFEIConsumePWD"
        Me.XIAOFEIConsumePWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.XIAOFEIConsumePWD.Size = New System.Drawing.Size(190, 30)
        Me.XIAOFEIConsumePWD.TabIndex = 1
        '
        'TUIHUOZhaoLing
        '
        '
        '
        '
        Me.TUIHUOZhaoLing.Border.Class = "TextBoxBorder"
        Me.TUIHUOZhaoLing.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TUIHUOZhaoLing.Location = New System.Drawing.Point(212, 228)
        Me.TUIHUOZhaoLing.Name = "TUIHUOZhaoLing"
        Me.TUIHUOZhaoLing.ReadOnly = True
        Me.TUIHUOZhaoLing.Size = New System.Drawing.Size(190, 30)
        Me.TUIHUOZhaoLing.TabIndex = 41
        Me.TUIHUOZhaoLing.Text = "0"
        '
        'SHITUIXIANJIN_CASH
        '
        Me.SHITUIXIANJIN_CASH.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SHITUIXIANJIN_CASH.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SHITUIXIANJIN_CASH.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SHITUIXIANJIN_CASH.Increment = 1.0R
        Me.SHITUIXIANJIN_CASH.Location = New System.Drawing.Point(212, 190)
        Me.SHITUIXIANJIN_CASH.MinValue = 0.0R
        Me.SHITUIXIANJIN_CASH.Name = "SHITUIXIANJIN_CASH"
        Me.SHITUIXIANJIN_CASH.ShowUpDown = True
        Me.SHITUIXIANJIN_CASH.Size = New System.Drawing.Size(190, 30)
        Me.SHITUIXIANJIN_CASH.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(104, 272)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 20)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "消费密码："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(104, 233)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 20)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "找回金额："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(104, 195)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 20)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "实退现金："
        '
        'SHITUI_MONEY
        '
        Me.SHITUI_MONEY.AutoSize = True
        Me.SHITUI_MONEY.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SHITUI_MONEY.ForeColor = System.Drawing.Color.Red
        Me.SHITUI_MONEY.Location = New System.Drawing.Point(207, 48)
        Me.SHITUI_MONEY.Name = "SHITUI_MONEY"
        Me.SHITUI_MONEY.Size = New System.Drawing.Size(20, 20)
        Me.SHITUI_MONEY.TabIndex = 35
        Me.SHITUI_MONEY.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(103, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "应退金额："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(24, 115)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 12)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "该选项已 [开启]"
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.Location = New System.Drawing.Point(210, 113)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(203, 24)
        Me.CheckBoxX1.TabIndex = 63
        Me.CheckBoxX1.Text = "是否把应退金额充值到会员卡内"
        '
        'KOUCHU_CARD_BALANCE1
        '
        '
        '
        '
        Me.KOUCHU_CARD_BALANCE1.Border.Class = "TextBoxBorder"
        Me.KOUCHU_CARD_BALANCE1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.KOUCHU_CARD_BALANCE1.Location = New System.Drawing.Point(212, 76)
        Me.KOUCHU_CARD_BALANCE1.Name = "KOUCHU_CARD_BALANCE1"
        Me.KOUCHU_CARD_BALANCE1.ReadOnly = True
        Me.KOUCHU_CARD_BALANCE1.Size = New System.Drawing.Size(190, 30)
        Me.KOUCHU_CARD_BALANCE1.TabIndex = 62
        Me.KOUCHU_CARD_BALANCE1.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(19, 79)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(198, 20)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "应退金额充入卡内："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(24, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(407, 12)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "提示：1、勾选""是否充值金额到会员卡内""可直接把应退的现金充值到卡内；"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(60, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(167, 12)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "2、该选项默认为未选中状态；"
        '
        'kaleiyue
        '
        Me.kaleiyue.AutoSize = True
        Me.kaleiyue.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.kaleiyue.ForeColor = System.Drawing.Color.OrangeRed
        Me.kaleiyue.Location = New System.Drawing.Point(207, 16)
        Me.kaleiyue.Name = "kaleiyue"
        Me.kaleiyue.Size = New System.Drawing.Size(20, 20)
        Me.kaleiyue.TabIndex = 67
        Me.kaleiyue.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(40, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(177, 20)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "会员卡内总余额："
        '
        'tuihuozhifu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 397)
        Me.Controls.Add(Me.kaleiyue)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CheckBoxX1)
        Me.Controls.Add(Me.KOUCHU_CARD_BALANCE1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CheckPrint1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.XIAOFEIConsumePWD)
        Me.Controls.Add(Me.TUIHUOZhaoLing)
        Me.Controls.Add(Me.SHITUIXIANJIN_CASH)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SHITUI_MONEY)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(458, 435)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(458, 435)
        Me.Name = "tuihuozhifu"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品退货窗口"
        CType(Me.SHITUIXIANJIN_CASH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckPrint1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents XIAOFEIConsumePWD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TUIHUOZhaoLing As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SHITUIXIANJIN_CASH As DevComponents.Editors.DoubleInput
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SHITUI_MONEY As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents KOUCHU_CARD_BALANCE1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents kaleiyue As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
