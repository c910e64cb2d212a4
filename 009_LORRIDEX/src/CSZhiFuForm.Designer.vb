<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CSZhiFuForm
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.KOUCHU_DEALTIME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ConsumePWD = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GET_BONUS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.CheckPrint = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Label15 = New System.Windows.Forms.Label
        Me.jinge = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(63, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "扣除卡内次数："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(105, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "获得积分："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(105, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "消费密码："
        '
        'KOUCHU_DEALTIME
        '
        Me.KOUCHU_DEALTIME.Border.Class = "TextBoxBorder"
        Me.KOUCHU_DEALTIME.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.KOUCHU_DEALTIME.Location = New System.Drawing.Point(213, 22)
        Me.KOUCHU_DEALTIME.Name = "KOUCHU_DEALTIME"
        Me.KOUCHU_DEALTIME.ReadOnly = True
        Me.KOUCHU_DEALTIME.Size = New System.Drawing.Size(190, 30)
        Me.KOUCHU_DEALTIME.TabIndex = 3
        '
        'ConsumePWD
        '
        Me.ConsumePWD.Border.Class = "TextBoxBorder"
        Me.ConsumePWD.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ConsumePWD.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ConsumePWD.Location = New System.Drawing.Point(213, 138)
        Me.ConsumePWD.MaxLength = 50
        Me.ConsumePWD.Name = "ConsumePWD"
        Me.ConsumePWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ConsumePWD.Size = New System.Drawing.Size(190, 30)
        Me.ConsumePWD.TabIndex = 1
        '
        'GET_BONUS
        '
        Me.GET_BONUS.Border.Class = "TextBoxBorder"
        Me.GET_BONUS.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GET_BONUS.Location = New System.Drawing.Point(213, 60)
        Me.GET_BONUS.Name = "GET_BONUS"
        Me.GET_BONUS.ReadOnly = True
        Me.GET_BONUS.Size = New System.Drawing.Size(190, 30)
        Me.GET_BONUS.TabIndex = 3
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(109, 222)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(106, 40)
        Me.ButtonX1.TabIndex = 3
        Me.ButtonX1.Text = "确定支付"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(221, 222)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(106, 40)
        Me.ButtonX2.TabIndex = 4
        Me.ButtonX2.Text = "放弃支付"
        '
        'CheckPrint
        '
        Me.CheckPrint.Checked = True
        Me.CheckPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPrint.CheckValue = "Y"
        Me.CheckPrint.Location = New System.Drawing.Point(209, 184)
        Me.CheckPrint.Name = "CheckPrint"
        Me.CheckPrint.Size = New System.Drawing.Size(168, 23)
        Me.CheckPrint.TabIndex = 2
        Me.CheckPrint.Text = "支付成功后，打印小票"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(138, 190)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "打印小票："
        '
        'jinge
        '
        Me.jinge.Border.Class = "TextBoxBorder"
        Me.jinge.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.jinge.Location = New System.Drawing.Point(213, 99)
        Me.jinge.Name = "jinge"
        Me.jinge.ReadOnly = True
        Me.jinge.Size = New System.Drawing.Size(190, 30)
        Me.jinge.TabIndex = 32
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(83, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 20)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "项目总金额："
        '
        'CSZhiFuForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 276)
        Me.Controls.Add(Me.jinge)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckPrint)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ConsumePWD)
        Me.Controls.Add(Me.GET_BONUS)
        Me.Controls.Add(Me.KOUCHU_DEALTIME)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CSZhiFuForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "次数支付窗口"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents KOUCHU_DEALTIME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ConsumePWD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GET_BONUS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckPrint As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents jinge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
