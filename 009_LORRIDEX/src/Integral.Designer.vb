<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Integral
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.BALANCE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.BONUS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MEMBER_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Consume_Search1 = New LORRIDEX.Consume_Search
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx6
        '
        Me.PanelEx6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.Controls.Add(Me.Label4)
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1020, 30)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 28
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(28, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(210, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "当前操作：会员管理>积分兑换"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.BALANCE)
        Me.PanelEx1.Controls.Add(Me.BONUS)
        Me.PanelEx1.Controls.Add(Me.MEMBER_NAME)
        Me.PanelEx1.Controls.Add(Me.MEMBER_NO)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Location = New System.Drawing.Point(297, 48)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(699, 505)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.DoubleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ButtonPressedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ButtonPressedText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 39
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX1.Enabled = False
        Me.ButtonX1.Location = New System.Drawing.Point(117, 178)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(185, 42)
        Me.ButtonX1.TabIndex = 2
        Me.ButtonX1.Text = "积分兑换卡内现金"
        '
        'BALANCE
        '
        '
        '
        '
        Me.BALANCE.Border.Class = "TextBoxBorder"
        Me.BALANCE.Location = New System.Drawing.Point(403, 111)
        Me.BALANCE.Name = "BALANCE"
        Me.BALANCE.ReadOnly = True
        Me.BALANCE.Size = New System.Drawing.Size(185, 21)
        Me.BALANCE.TabIndex = 67
        '
        'BONUS
        '
        '
        '
        '
        Me.BONUS.Border.Class = "TextBoxBorder"
        Me.BONUS.Location = New System.Drawing.Point(117, 111)
        Me.BONUS.Name = "BONUS"
        Me.BONUS.ReadOnly = True
        Me.BONUS.Size = New System.Drawing.Size(185, 21)
        Me.BONUS.TabIndex = 67
        '
        'MEMBER_NAME
        '
        '
        '
        '
        Me.MEMBER_NAME.Border.Class = "TextBoxBorder"
        Me.MEMBER_NAME.Location = New System.Drawing.Point(403, 72)
        Me.MEMBER_NAME.Name = "MEMBER_NAME"
        Me.MEMBER_NAME.ReadOnly = True
        Me.MEMBER_NAME.Size = New System.Drawing.Size(185, 21)
        Me.MEMBER_NAME.TabIndex = 67
        '
        'MEMBER_NO
        '
        '
        '
        '
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.Location = New System.Drawing.Point(117, 75)
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.ReadOnly = True
        Me.MEMBER_NO.Size = New System.Drawing.Size(185, 21)
        Me.MEMBER_NO.TabIndex = 67
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(335, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "卡内金额："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(115, 266)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(275, 12)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "2、积分兑换的金额会作为卡内余额存在会员卡内。"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(115, 246)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(161, 12)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "1、每个积分可兑换金额：0元"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(68, 246)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "说明："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(49, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "当前积分："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(335, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "会员姓名："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(49, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "会员卡号："
        '
        'Consume_Search1
        '
        Me.Consume_Search1.Location = New System.Drawing.Point(15, 48)
        Me.Consume_Search1.Name = "Consume_Search1"
        Me.Consume_Search1.Size = New System.Drawing.Size(276, 505)
        Me.Consume_Search1.TabIndex = 1
        '
        'Integral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Consume_Search1)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "Integral"
        Me.Size = New System.Drawing.Size(1020, 600)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Consume_Search1 As LORRIDEX.Consume_Search
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BALANCE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BONUS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
