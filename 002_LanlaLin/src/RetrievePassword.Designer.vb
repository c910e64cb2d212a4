<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RetrievePassword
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
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.mimatishi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.huida = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.xianshi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.tuichu = New DevComponents.DotNetBar.ButtonX()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.zhaohui = New DevComponents.DotNetBar.ButtonX()
        Me.xuanze = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(15, 87)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(93, 18)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "请选择用户名："
        '
        'mimatishi
        '
        '
        '
        '
        Me.mimatishi.Border.Class = "TextBoxBorder"
        Me.mimatishi.Enabled = False
        Me.mimatishi.Location = New System.Drawing.Point(108, 111)
        Me.mimatishi.Name = "mimatishi"
        Me.mimatishi.Size = New System.Drawing.Size(172, 21)
        Me.mimatishi.TabIndex = 4
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(15, 113)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(94, 18)
        Me.LabelX3.TabIndex = 3
        Me.LabelX3.Text = "密码提示问题："
        '
        'huida
        '
        '
        '
        '
        Me.huida.Border.Class = "TextBoxBorder"
        Me.huida.Location = New System.Drawing.Point(108, 138)
        Me.huida.Name = "huida"
        Me.huida.Size = New System.Drawing.Size(172, 21)
        Me.huida.TabIndex = 6
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(15, 141)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(93, 18)
        Me.LabelX4.TabIndex = 5
        Me.LabelX4.Text = "保护回题回答："
        '
        'xianshi
        '
        '
        '
        '
        Me.xianshi.Border.Class = "TextBoxBorder"
        Me.xianshi.Location = New System.Drawing.Point(108, 165)
        Me.xianshi.Name = "xianshi"
        Me.xianshi.Size = New System.Drawing.Size(172, 21)
        Me.xianshi.TabIndex = 8
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(15, 168)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(93, 18)
        Me.LabelX5.TabIndex = 7
        Me.LabelX5.Text = "您的登陆密码："
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Location = New System.Drawing.Point(-2, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(305, 68)
        Me.Panel1.TabIndex = 10
        '
        'LabelX1
        '
        Me.LabelX1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(88, 26)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(141, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "登陆密码找回"
        '
        'tuichu
        '
        Me.tuichu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.tuichu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.tuichu.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.tuichu.Location = New System.Drawing.Point(156, 202)
        Me.tuichu.Name = "tuichu"
        Me.tuichu.Size = New System.Drawing.Size(75, 24)
        Me.tuichu.TabIndex = 15
        Me.tuichu.Text = "退 出"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(10, 240)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(281, 12)
        Me.Label35.TabIndex = 21
        Me.Label35.Text = "提示：只有设置了密保问题才能使用该功能找回密码"
        '
        'zhaohui
        '
        Me.zhaohui.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.zhaohui.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.zhaohui.Location = New System.Drawing.Point(73, 203)
        Me.zhaohui.Name = "zhaohui"
        Me.zhaohui.Size = New System.Drawing.Size(75, 23)
        Me.zhaohui.TabIndex = 22
        Me.zhaohui.Text = "找 回"
        '
        'xuanze
        '
        Me.xuanze.DisplayMember = "Text"
        Me.xuanze.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.xuanze.FormattingEnabled = True
        Me.xuanze.ItemHeight = 15
        Me.xuanze.Location = New System.Drawing.Point(108, 83)
        Me.xuanze.Name = "xuanze"
        Me.xuanze.Size = New System.Drawing.Size(172, 21)
        Me.xuanze.TabIndex = 23
        '
        'RetrievePassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(301, 261)
        Me.Controls.Add(Me.xuanze)
        Me.Controls.Add(Me.zhaohui)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.tuichu)
        Me.Controls.Add(Me.xianshi)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.huida)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.mimatishi)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RetrievePassword"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "登陆密码找回"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents mimatishi As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents huida As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents xianshi As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents tuichu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents zhaohui As DevComponents.DotNetBar.ButtonX
    Friend WithEvents xuanze As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
