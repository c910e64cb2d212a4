<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class zhuce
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
        Me.btn_REG = New DevComponents.DotNetBar.ButtonX
        Me.txt_REGNO = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(8, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(383, 12)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "提示：1、获取注册码请联系：400-0000-000 或登陆网址：www.regsoft.example"
        '
        'btn_REG
        '
        Me.btn_REG.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_REG.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_REG.Location = New System.Drawing.Point(65, 165)
        Me.btn_REG.Name = "btn_REG"
        Me.btn_REG.Size = New System.Drawing.Size(123, 28)
        Me.btn_REG.TabIndex = 19
        Me.btn_REG.Text = "注册"
        '
        'txt_REGNO
        '
        Me.txt_REGNO.Location = New System.Drawing.Point(8, 31)
        Me.txt_REGNO.Multiline = True
        Me.txt_REGNO.Name = "txt_REGNO"
        Me.txt_REGNO.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_REGNO.Size = New System.Drawing.Size(383, 81)
        Me.txt_REGNO.TabIndex = 18
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(101, 12)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "请入系统注册码："
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(208, 165)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(123, 28)
        Me.ButtonX1.TabIndex = 19
        Me.ButtonX1.Text = "取消"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(44, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(197, 12)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "2、关闭/取消对话框系统将会退出！"
        '
        'zhuce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 204)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.btn_REG)
        Me.Controls.Add(Me.txt_REGNO)
        Me.Controls.Add(Me.Label22)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "zhuce"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "输入注册码"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_REG As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txt_REGNO As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
