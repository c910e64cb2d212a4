<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TanPing
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MOBILE_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TEL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MEMBER_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.MEMBER_GRADE_ID = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SEX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MemberEvent1 = New LORRIDEX.MemberEvent
        Me.SuspendLayout()
        '
        'MOBILE_NO
        '
        Me.MOBILE_NO.Border.Class = "TextBoxBorder"
        Me.MOBILE_NO.Enabled = False
        Me.MOBILE_NO.Location = New System.Drawing.Point(581, 62)
        Me.MOBILE_NO.MaxLength = 100
        Me.MOBILE_NO.Name = "MOBILE_NO"
        Me.MOBILE_NO.ReadOnly = True
        Me.MOBILE_NO.Size = New System.Drawing.Size(122, 21)
        Me.MOBILE_NO.TabIndex = 9
        '
        'TEL
        '
        Me.TEL.Border.Class = "TextBoxBorder"
        Me.TEL.Enabled = False
        Me.TEL.Location = New System.Drawing.Point(358, 59)
        Me.TEL.MaxLength = 100
        Me.TEL.Name = "TEL"
        Me.TEL.ReadOnly = True
        Me.TEL.Size = New System.Drawing.Size(121, 21)
        Me.TEL.TabIndex = 10
        '
        'MEMBER_NAME
        '
        Me.MEMBER_NAME.Border.Class = "TextBoxBorder"
        Me.MEMBER_NAME.Enabled = False
        Me.MEMBER_NAME.Location = New System.Drawing.Point(87, 55)
        Me.MEMBER_NAME.MaxLength = 30
        Me.MEMBER_NAME.Name = "MEMBER_NAME"
        Me.MEMBER_NAME.ReadOnly = True
        Me.MEMBER_NAME.Size = New System.Drawing.Size(157, 21)
        Me.MEMBER_NAME.TabIndex = 11
        '
        'MEMBER_NO
        '
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.Enabled = False
        Me.MEMBER_NO.Location = New System.Drawing.Point(87, 26)
        Me.MEMBER_NO.MaxLength = 50
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.ReadOnly = True
        Me.MEMBER_NO.Size = New System.Drawing.Size(157, 21)
        Me.MEMBER_NO.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(290, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "会员分类："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(537, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "性别："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(290, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "固定电话："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "会员姓名："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "会员卡号："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(515, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "手机号码："
        '
        'MEMBER_GRADE_ID
        '
        Me.MEMBER_GRADE_ID.Border.Class = "TextBoxBorder"
        Me.MEMBER_GRADE_ID.Enabled = False
        Me.MEMBER_GRADE_ID.Location = New System.Drawing.Point(358, 26)
        Me.MEMBER_GRADE_ID.MaxLength = 50
        Me.MEMBER_GRADE_ID.Name = "MEMBER_GRADE_ID"
        Me.MEMBER_GRADE_ID.ReadOnly = True
        Me.MEMBER_GRADE_ID.Size = New System.Drawing.Size(121, 21)
        Me.MEMBER_GRADE_ID.TabIndex = 8
        '
        'SEX
        '
        Me.SEX.Border.Class = "TextBoxBorder"
        Me.SEX.Enabled = False
        Me.SEX.Location = New System.Drawing.Point(581, 26)
        Me.SEX.MaxLength = 100
        Me.SEX.Name = "SEX"
        Me.SEX.ReadOnly = True
        Me.SEX.Size = New System.Drawing.Size(122, 21)
        Me.SEX.TabIndex = 9
        '
        'MemberEvent1
        '
        Me.MemberEvent1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MemberEvent1.Location = New System.Drawing.Point(0, 97)
        Me.MemberEvent1.Name = "MemberEvent1"
        Me.MemberEvent1.Size = New System.Drawing.Size(890, 490)
        Me.MemberEvent1.TabIndex = 15
        '
        'TanPing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 587)
        Me.Controls.Add(Me.MemberEvent1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.SEX)
        Me.Controls.Add(Me.MOBILE_NO)
        Me.Controls.Add(Me.TEL)
        Me.Controls.Add(Me.MEMBER_NAME)
        Me.Controls.Add(Me.MEMBER_GRADE_ID)
        Me.Controls.Add(Me.MEMBER_NO)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.Name = "TanPing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "会员预约"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MOBILE_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TEL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MEMBER_GRADE_ID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SEX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MemberEvent1 As LORRIDEX.MemberEvent
End Class
