<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Local_update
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Local_update))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.mimatishi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.baohuhuida = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.denglu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.zhuchema = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Location = New System.Drawing.Point(-1, -5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(305, 68)
        Me.Panel1.TabIndex = 11
        '
        'LabelX1
        '
        Me.LabelX1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelX1.Location = New System.Drawing.Point(82, 29)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(139, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "注册信息更新"
        '
        'LabelX2
        '
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(19, 111)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(92, 21)
        Me.LabelX2.TabIndex = 12
        Me.LabelX2.Text = "密码提示问题："
        '
        'mimatishi
        '
        Me.mimatishi.Border.Class = "TextBoxBorder"
        Me.mimatishi.Enabled = False
        Me.mimatishi.Location = New System.Drawing.Point(108, 111)
        Me.mimatishi.Name = "mimatishi"
        Me.mimatishi.Size = New System.Drawing.Size(168, 21)
        Me.mimatishi.TabIndex = 13
        '
        'baohuhuida
        '
        Me.baohuhuida.Border.Class = "TextBoxBorder"
        Me.baohuhuida.Location = New System.Drawing.Point(108, 138)
        Me.baohuhuida.Name = "baohuhuida"
        Me.baohuhuida.Size = New System.Drawing.Size(168, 21)
        Me.baohuhuida.TabIndex = 15
        '
        'LabelX3
        '
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(19, 138)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(92, 21)
        Me.LabelX3.TabIndex = 14
        Me.LabelX3.Text = "保护问题回答："
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Enabled = False
        Me.TextBoxX3.Location = New System.Drawing.Point(108, 165)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.Size = New System.Drawing.Size(168, 21)
        Me.TextBoxX3.TabIndex = 17
        Me.TextBoxX3.Text = "admin"
        '
        'LabelX4
        '
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(31, 165)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(80, 21)
        Me.LabelX4.TabIndex = 16
        Me.LabelX4.Text = "登陆用户名："
        '
        'denglu
        '
        Me.denglu.Border.Class = "TextBoxBorder"
        Me.denglu.Location = New System.Drawing.Point(108, 192)
        Me.denglu.Name = "denglu"
        Me.denglu.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.denglu.Size = New System.Drawing.Size(168, 21)
        Me.denglu.TabIndex = 19
        '
        'LabelX5
        '
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(43, 192)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(71, 21)
        Me.LabelX5.TabIndex = 18
        Me.LabelX5.Text = "登陆密码："
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX1.Location = New System.Drawing.Point(66, 228)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(79, 27)
        Me.ButtonX1.TabIndex = 20
        Me.ButtonX1.Text = "更 新"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX2.Location = New System.Drawing.Point(154, 228)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(79, 27)
        Me.ButtonX2.TabIndex = 21
        Me.ButtonX2.Text = "退 出"
        '
        'zhuchema
        '
        Me.zhuchema.Border.Class = "TextBoxBorder"
        Me.zhuchema.Location = New System.Drawing.Point(108, 84)
        Me.zhuchema.Name = "zhuchema"
        Me.zhuchema.Size = New System.Drawing.Size(168, 21)
        Me.zhuchema.TabIndex = 23
        '
        'LabelX6
        '
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(19, 85)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(92, 21)
        Me.LabelX6.TabIndex = 22
        Me.LabelX6.Text = "请输入注册码："
        '
        'Local_update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 268)
        Me.Controls.Add(Me.zhuchema)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.denglu)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.TextBoxX3)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.baohuhuida)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.mimatishi)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Local_update"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "本地注册信息更新"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents mimatishi As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents baohuhuida As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents denglu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents zhuchema As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
End Class
