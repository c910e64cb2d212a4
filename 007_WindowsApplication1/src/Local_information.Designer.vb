<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Local_information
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Local_information))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.huiyuanjilu = New DevComponents.DotNetBar.ButtonX
        Me.shangpingjilu = New DevComponents.DotNetBar.ButtonX
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.zhuche = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelX1.Location = New System.Drawing.Point(125, 26)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(180, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "本地系统资料更新"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Location = New System.Drawing.Point(-4, -3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(432, 68)
        Me.Panel1.TabIndex = 12
        '
        'huiyuanjilu
        '
        Me.huiyuanjilu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.huiyuanjilu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.huiyuanjilu.Location = New System.Drawing.Point(49, 218)
        Me.huiyuanjilu.Name = "huiyuanjilu"
        Me.huiyuanjilu.Size = New System.Drawing.Size(101, 34)
        Me.huiyuanjilu.TabIndex = 13
        Me.huiyuanjilu.Text = "会员记录下载"
        '
        'shangpingjilu
        '
        Me.shangpingjilu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.shangpingjilu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.shangpingjilu.Location = New System.Drawing.Point(160, 218)
        Me.shangpingjilu.Name = "shangpingjilu"
        Me.shangpingjilu.Size = New System.Drawing.Size(96, 34)
        Me.shangpingjilu.TabIndex = 14
        Me.shangpingjilu.Text = "商品记录下载"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(47, 177)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(322, 23)
        Me.ProgressBar1.TabIndex = 16
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(266, 265)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(101, 34)
        Me.ButtonX1.TabIndex = 17
        Me.ButtonX1.Text = "关 闭"
        '
        'LabelX2
        '
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(43, 306)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(364, 62)
        Me.LabelX2.TabIndex = 18
        Me.LabelX2.Text = "提示:1、请确认管理系统已经为正式版；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     2、更新消费记录时，请确认先更新会员记录和商品记" & _
            "录；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     3、消费记录下载只更新最近三个月数据；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     4、数据恢复为" & _
            "网络到本地数据,请慎重使用！"
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(47, 84)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(91, 23)
        Me.LabelX3.TabIndex = 19
        Me.LabelX3.Text = "请输入注册码："
        '
        'zhuche
        '
        '
        '
        '
        Me.zhuche.Border.Class = "TextBoxBorder"
        Me.zhuche.Location = New System.Drawing.Point(137, 84)
        Me.zhuche.Name = "zhuche"
        Me.zhuche.Size = New System.Drawing.Size(232, 21)
        Me.zhuche.TabIndex = 20
        '
        'TextBoxX2
        '
        '
        '
        '
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.Enabled = False
        Me.TextBoxX2.Location = New System.Drawing.Point(137, 111)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(232, 21)
        Me.TextBoxX2.TabIndex = 22
        Me.TextBoxX2.Text = "admin"
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(59, 112)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(84, 21)
        Me.LabelX4.TabIndex = 21
        Me.LabelX4.Text = "系统用户名："
        '
        'TextBoxX3
        '
        '
        '
        '
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Location = New System.Drawing.Point(137, 137)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxX3.Size = New System.Drawing.Size(232, 21)
        Me.TextBoxX3.TabIndex = 24
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(71, 137)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(67, 21)
        Me.LabelX5.TabIndex = 23
        Me.LabelX5.Text = "系统密码："
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(266, 218)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(101, 34)
        Me.ButtonX2.TabIndex = 25
        Me.ButtonX2.Text = "服务充值下载"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(49, 265)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(101, 34)
        Me.ButtonX3.TabIndex = 26
        Me.ButtonX3.Text = "充值记录下载"
        Me.ButtonX3.Visible = False
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(160, 265)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(96, 34)
        Me.ButtonX4.TabIndex = 27
        Me.ButtonX4.Text = "消费记录下载"
        '
        'Local_information
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 370)
        Me.Controls.Add(Me.ButtonX4)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.TextBoxX3)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.TextBoxX2)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.zhuche)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.shangpingjilu)
        Me.Controls.Add(Me.huiyuanjilu)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Local_information"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "系统资料下载"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents huiyuanjilu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents shangpingjilu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents zhuche As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
End Class
