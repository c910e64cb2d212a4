<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tuihuanzhifu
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
        Me.CheckPrint_1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Label15 = New System.Windows.Forms.Label
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ConsumePWD_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ZhaoLing_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SHISHOU_CASH_1 = New DevComponents.Editors.DoubleInput
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.yingshou_MONEY_1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.KOUCHU_CARD_BALANCE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        CType(Me.SHISHOU_CASH_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckPrint_1
        '
        Me.CheckPrint_1.Checked = True
        Me.CheckPrint_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPrint_1.CheckValue = "Y"
        Me.CheckPrint_1.Location = New System.Drawing.Point(210, 408)
        Me.CheckPrint_1.Name = "CheckPrint_1"
        Me.CheckPrint_1.Size = New System.Drawing.Size(168, 23)
        Me.CheckPrint_1.TabIndex = 2
        Me.CheckPrint_1.Text = "支付成功后，打印小票"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(139, 414)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "打印小票："
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(224, 439)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(106, 40)
        Me.ButtonX2.TabIndex = 4
        Me.ButtonX2.Text = "放弃换货"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(112, 439)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(106, 40)
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "确定换货"
        '
        'ConsumePWD_1
        '
        Me.ConsumePWD_1.Border.Class = "TextBoxBorder"
        Me.ConsumePWD_1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ConsumePWD_1.Location = New System.Drawing.Point(213, 372)
        Me.ConsumePWD_1.MaxLength = 50
        Me.ConsumePWD_1.Name = "ConsumePWD_1"
        Me.ConsumePWD_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ConsumePWD_1.Size = New System.Drawing.Size(190, 30)
        Me.ConsumePWD_1.TabIndex = 1
        '
        'ZhaoLing_1
        '
        Me.ZhaoLing_1.Border.Class = "TextBoxBorder"
        Me.ZhaoLing_1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ZhaoLing_1.Location = New System.Drawing.Point(213, 337)
        Me.ZhaoLing_1.Name = "ZhaoLing_1"
        Me.ZhaoLing_1.ReadOnly = True
        Me.ZhaoLing_1.Size = New System.Drawing.Size(190, 30)
        Me.ZhaoLing_1.TabIndex = 41
        Me.ZhaoLing_1.Text = "0"
        '
        'SHISHOU_CASH_1
        '
        '
        '
        '
        Me.SHISHOU_CASH_1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SHISHOU_CASH_1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SHISHOU_CASH_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SHISHOU_CASH_1.Increment = 1.0R
        Me.SHISHOU_CASH_1.Location = New System.Drawing.Point(213, 303)
        Me.SHISHOU_CASH_1.MinValue = 0
        Me.SHISHOU_CASH_1.Name = "SHISHOU_CASH_1"
        Me.SHISHOU_CASH_1.ShowUpDown = True
        Me.SHISHOU_CASH_1.Size = New System.Drawing.Size(190, 30)
        Me.SHISHOU_CASH_1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(105, 377)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 20)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "消费密码："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(105, 342)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 20)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "找零金额："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(105, 308)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 20)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "实收现金："
        '
        'yingshou_MONEY_1
        '
        Me.yingshou_MONEY_1.AutoSize = True
        Me.yingshou_MONEY_1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.yingshou_MONEY_1.ForeColor = System.Drawing.Color.Red
        Me.yingshou_MONEY_1.Location = New System.Drawing.Point(208, 129)
        Me.yingshou_MONEY_1.Name = "yingshou_MONEY_1"
        Me.yingshou_MONEY_1.Size = New System.Drawing.Size(20, 20)
        Me.yingshou_MONEY_1.TabIndex = 35
        Me.yingshou_MONEY_1.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(103, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "应收金额："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(208, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 20)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(82, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 20)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "换货总金额："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(208, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 20)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(82, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 20)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "退货总金额："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(61, 99)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 20)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "退换金额差价："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(208, 99)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 20)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "0"
        '
        'KOUCHU_CARD_BALANCE
        '
        Me.KOUCHU_CARD_BALANCE.Border.Class = "TextBoxBorder"
        Me.KOUCHU_CARD_BALANCE.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.KOUCHU_CARD_BALANCE.Location = New System.Drawing.Point(211, 155)
        Me.KOUCHU_CARD_BALANCE.Name = "KOUCHU_CARD_BALANCE"
        Me.KOUCHU_CARD_BALANCE.ReadOnly = True
        Me.KOUCHU_CARD_BALANCE.Size = New System.Drawing.Size(190, 30)
        Me.KOUCHU_CARD_BALANCE.TabIndex = 56
        Me.KOUCHU_CARD_BALANCE.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(23, 215)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(335, 12)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = "提示：1、如果会员卡内金额不为""0""的情况优先使用卡内金额;"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(19, 158)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(198, 20)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "使用会员卡内金额："
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.Checked = True
        Me.CheckBoxX1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX1.CheckValue = "Y"
        Me.CheckBoxX1.Location = New System.Drawing.Point(209, 190)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(192, 22)
        Me.CheckBoxX1.TabIndex = 57
        Me.CheckBoxX1.Text = "是否扣除卡内金额"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(59, 232)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(353, 12)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "2、如果取消""是否扣除卡内金额""则不扣除卡类金额；默认为选择."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Salmon
        Me.Label14.Location = New System.Drawing.Point(208, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 20)
        Me.Label14.TabIndex = 59
        Me.Label14.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Location = New System.Drawing.Point(40, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(177, 20)
        Me.Label16.TabIndex = 58
        Me.Label16.Text = "会员卡内总金额："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(23, 192)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 12)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "该选项已 [开启]"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(59, 249)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(359, 12)
        Me.Label18.TabIndex = 54
        Me.Label18.Text = "3、如果该笔交易为""退回""会员金额，则可根据会员需要可选择是或"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(77, 266)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(329, 12)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "否；如选择是则把退回金额充入会员卡内;该选项默认为取消."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(59, 283)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(335, 12)
        Me.Label20.TabIndex = 61
        Me.Label20.Text = "4、如果该交易为""找零"",当""找零金额""为负数时自动转为欠款."
        '
        'tuihuanzhifu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 493)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CheckBoxX1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.KOUCHU_CARD_BALANCE)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.yingshou_MONEY_1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CheckPrint_1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ConsumePWD_1)
        Me.Controls.Add(Me.ZhaoLing_1)
        Me.Controls.Add(Me.SHISHOU_CASH_1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(465, 531)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(465, 511)
        Me.Name = "tuihuanzhifu"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "退换支付窗口"
        CType(Me.SHISHOU_CASH_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckPrint_1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ConsumePWD_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ZhaoLing_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SHISHOU_CASH_1 As DevComponents.Editors.DoubleInput
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents yingshou_MONEY_1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents KOUCHU_CARD_BALANCE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
End Class
