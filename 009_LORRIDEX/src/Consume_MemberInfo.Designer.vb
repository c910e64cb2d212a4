<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Consume_MemberInfo
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.MEMBER_ID1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.Amount_Owed = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SEX_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LEAVING_DEAL_TIMES = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.MEMBER_STATE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MEMBER_GRADE_ID = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.BONUS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.BALANCE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.MEMBER_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.MemberInfoTile = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.MEMBER_ID1)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.ButtonX1)
        Me.PanelEx2.Controls.Add(Me.Amount_Owed)
        Me.PanelEx2.Controls.Add(Me.SEX_1)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.Label4)
        Me.PanelEx2.Controls.Add(Me.LEAVING_DEAL_TIMES)
        Me.PanelEx2.Controls.Add(Me.MEMBER_STATE)
        Me.PanelEx2.Controls.Add(Me.MEMBER_GRADE_ID)
        Me.PanelEx2.Controls.Add(Me.BONUS)
        Me.PanelEx2.Controls.Add(Me.BALANCE)
        Me.PanelEx2.Controls.Add(Me.MEMBER_NAME)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.Label6)
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.MemberInfoTile)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(713, 129)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 36
        'MEMBER_ID1
        Me.MEMBER_ID1.Border.Class = "TextBoxBorder"
        Me.MEMBER_ID1.Location = New System.Drawing.Point(636, 6)
        Me.MEMBER_ID1.Name = "MEMBER_ID1"
        Me.MEMBER_ID1.Size = New System.Drawing.Size(52, 21)
        Me.MEMBER_ID1.TabIndex = 36
        Me.MEMBER_ID1.Visible = False
        'ButtonX2
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(585, 93)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(104, 20)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX2.TabIndex = 35
        Me.ButtonX2.Text = "所有回访记录"
        'ButtonX1
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(466, 93)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(104, 20)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 34
        Me.ButtonX1.Text = "所有测试结果"
        'Amount_Owed
        Me.Amount_Owed.Border.Class = "TextBoxBorder"
        Me.Amount_Owed.Location = New System.Drawing.Point(303, 63)
        Me.Amount_Owed.Name = "Amount_Owed"
        Me.Amount_Owed.ReadOnly = True
        Me.Amount_Owed.Size = New System.Drawing.Size(112, 21)
        Me.Amount_Owed.TabIndex = 31
        'SEX_1
        Me.SEX_1.Border.Class = "TextBoxBorder"
        Me.SEX_1.Location = New System.Drawing.Point(303, 36)
        Me.SEX_1.Name = "SEX_1"
        Me.SEX_1.ReadOnly = True
        Me.SEX_1.Size = New System.Drawing.Size(112, 21)
        Me.SEX_1.TabIndex = 30
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(234, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "欠款金额："
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(234, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "会员性别："
        'LEAVING_DEAL_TIMES
        Me.LEAVING_DEAL_TIMES.DisplayMember = "Text"
        Me.LEAVING_DEAL_TIMES.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LEAVING_DEAL_TIMES.FormattingEnabled = True
        Me.LEAVING_DEAL_TIMES.ItemHeight = 12
        Me.LEAVING_DEAL_TIMES.Location = New System.Drawing.Point(513, 64)
        Me.LEAVING_DEAL_TIMES.Name = "LEAVING_DEAL_TIMES"
        Me.LEAVING_DEAL_TIMES.Size = New System.Drawing.Size(176, 20)
        Me.LEAVING_DEAL_TIMES.TabIndex = 29
        'MEMBER_STATE
        Me.MEMBER_STATE.Border.Class = "TextBoxBorder"
        Me.MEMBER_STATE.Location = New System.Drawing.Point(513, 33)
        Me.MEMBER_STATE.Name = "MEMBER_STATE"
        Me.MEMBER_STATE.ReadOnly = True
        Me.MEMBER_STATE.Size = New System.Drawing.Size(175, 21)
        Me.MEMBER_STATE.TabIndex = 2
        'MEMBER_GRADE_ID
        Me.MEMBER_GRADE_ID.Border.Class = "TextBoxBorder"
        Me.MEMBER_GRADE_ID.Location = New System.Drawing.Point(303, 91)
        Me.MEMBER_GRADE_ID.Name = "MEMBER_GRADE_ID"
        Me.MEMBER_GRADE_ID.ReadOnly = True
        Me.MEMBER_GRADE_ID.Size = New System.Drawing.Size(112, 21)
        Me.MEMBER_GRADE_ID.TabIndex = 6
        'BONUS
        Me.BONUS.Border.Class = "TextBoxBorder"
        Me.BONUS.Location = New System.Drawing.Point(89, 90)
        Me.BONUS.Name = "BONUS"
        Me.BONUS.ReadOnly = True
        Me.BONUS.Size = New System.Drawing.Size(129, 21)
        Me.BONUS.TabIndex = 5
        'BALANCE
        Me.BALANCE.Border.Class = "TextBoxBorder"
        Me.BALANCE.Location = New System.Drawing.Point(89, 63)
        Me.BALANCE.Name = "BALANCE"
        Me.BALANCE.ReadOnly = True
        Me.BALANCE.Size = New System.Drawing.Size(129, 21)
        Me.BALANCE.TabIndex = 3
        'MEMBER_NAME
        Me.MEMBER_NAME.Border.Class = "TextBoxBorder"
        Me.MEMBER_NAME.Location = New System.Drawing.Point(89, 36)
        Me.MEMBER_NAME.Name = "MEMBER_NAME"
        Me.MEMBER_NAME.ReadOnly = True
        Me.MEMBER_NAME.Size = New System.Drawing.Size(129, 21)
        Me.MEMBER_NAME.TabIndex = 1
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(444, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "会员状态："
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(432, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "可消费次数："
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "会员积分："
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "账户余额："
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(234, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "会员类别："
        'MemberInfoTile
        Me.MemberInfoTile.AutoSize = True
        Me.MemberInfoTile.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MemberInfoTile.Location = New System.Drawing.Point(20, 14)
        Me.MemberInfoTile.Name = "MemberInfoTile"
        Me.MemberInfoTile.Size = New System.Drawing.Size(83, 12)
        Me.MemberInfoTile.TabIndex = 27
        Me.MemberInfoTile.Text = "会员基本信息"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "会员姓名："
        'Consume_MemberInfo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelEx2)
        Me.Name = "Consume_MemberInfo"
        Me.Size = New System.Drawing.Size(713, 129)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents MEMBER_STATE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_GRADE_ID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BONUS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BALANCE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MEMBER_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MemberInfoTile As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LEAVING_DEAL_TIMES As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Amount_Owed As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SEX_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MEMBER_ID1 As DevComponents.DotNetBar.Controls.TextBoxX

End Class
