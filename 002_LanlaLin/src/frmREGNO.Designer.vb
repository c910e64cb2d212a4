<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmREGNO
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
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.chongshi_1 = New DevComponents.DotNetBar.ButtonX
        Me.btn_REG = New DevComponents.DotNetBar.ButtonX
        Me.txt_REGNO = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.PanelEx5.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelEx5.Controls.Add(Me.Label1)
        Me.PanelEx5.Controls.Add(Me.Label5)
        Me.PanelEx5.Controls.Add(Me.Label4)
        Me.PanelEx5.Controls.Add(Me.Label2)
        Me.PanelEx5.Controls.Add(Me.Label3)
        Me.PanelEx5.Controls.Add(Me.ButtonX2)
        Me.PanelEx5.Controls.Add(Me.chongshi_1)
        Me.PanelEx5.Controls.Add(Me.btn_REG)
        Me.PanelEx5.Controls.Add(Me.txt_REGNO)
        Me.PanelEx5.Controls.Add(Me.Label22)
        Me.PanelEx5.Location = New System.Drawing.Point(-1, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(442, 228)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(276, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 12)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "关闭对话框系统将会退出！"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(47, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "2、没有正式注测码。"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(47, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(263, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "1、系统没有检测到加密狗，可以单击重试按扭。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(47, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(317, 12)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "如果你没有正式注册码请向软件提供商联系；400-100-2000"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(11, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(269, 12)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "提示：未检测到注册信息可能存在以下方面原因；"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(269, 182)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(89, 28)
        Me.ButtonX2.TabIndex = 4
        Me.ButtonX2.Text = "退 出"
        '
        'chongshi_1
        '
        Me.chongshi_1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.chongshi_1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.chongshi_1.Location = New System.Drawing.Point(171, 182)
        Me.chongshi_1.Name = "chongshi_1"
        Me.chongshi_1.Size = New System.Drawing.Size(89, 28)
        Me.chongshi_1.TabIndex = 4
        Me.chongshi_1.Text = "重 试"
        '
        'btn_REG
        '
        Me.btn_REG.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_REG.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_REG.Location = New System.Drawing.Point(73, 182)
        Me.btn_REG.Name = "btn_REG"
        Me.btn_REG.Size = New System.Drawing.Size(89, 28)
        Me.btn_REG.TabIndex = 4
        Me.btn_REG.Text = "注 册"
        '
        'txt_REGNO
        '
        Me.txt_REGNO.Location = New System.Drawing.Point(13, 31)
        Me.txt_REGNO.Multiline = True
        Me.txt_REGNO.Name = "txt_REGNO"
        Me.txt_REGNO.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_REGNO.Size = New System.Drawing.Size(412, 72)
        Me.txt_REGNO.TabIndex = 3
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.Location = New System.Drawing.Point(13, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(304, 12)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "未检测到系统注册码，如果您有正式注册码请输入："
        '
        'frmREGNO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 223)
        Me.Controls.Add(Me.PanelEx5)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmREGNO"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "系统提示"
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btn_REG As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txt_REGNO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chongshi_1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
