<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xuanzehuiyan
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label2 = New System.Windows.Forms.Label
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.会员编号 = New System.Windows.Forms.ColumnHeader
        Me.会员姓名 = New System.Windows.Forms.ColumnHeader
        Me.会员类型 = New System.Windows.Forms.ColumnHeader
        Me.手机号码 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(29, 252)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(353, 12)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "操作说明：选中会员，点击确定即可；或者选中会员，直接双击。"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX3.Location = New System.Drawing.Point(221, 276)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(96, 33)
        Me.ButtonX3.TabIndex = 92
        Me.ButtonX3.Text = "取消"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX4.Location = New System.Drawing.Point(119, 276)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(96, 33)
        Me.ButtonX4.TabIndex = 91
        Me.ButtonX4.Text = "确定"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.ButtonX2.Location = New System.Drawing.Point(330, 15)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(89, 25)
        Me.ButtonX2.TabIndex = 89
        Me.ButtonX2.Text = "查询"
        '
        'MEMBER_NO
        '
        '
        '
        '
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.Location = New System.Drawing.Point(102, 17)
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.Size = New System.Drawing.Size(222, 21)
        Me.MEMBER_NO.TabIndex = 90
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 12)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "会员编号或姓名："
        '
        'ListViewEx1
        '
        '
        '
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.会员编号, Me.会员姓名, Me.会员类型, Me.手机号码})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(4, 48)
        Me.ListViewEx1.MultiSelect = False
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(420, 191)
        Me.ListViewEx1.TabIndex = 87
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        '会员编号
        '
        Me.会员编号.Text = "会员编号"
        Me.会员编号.Width = 120
        '
        '会员姓名
        '
        Me.会员姓名.Text = "会员姓名"
        Me.会员姓名.Width = 90
        '
        '会员类型
        '
        Me.会员类型.Text = "会员类型"
        Me.会员类型.Width = 90
        '
        '手机号码
        '
        Me.手机号码.Text = "手机号码"
        Me.手机号码.Width = 100
        '
        'xuanzehuiyan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 327)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.ButtonX4)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.MEMBER_NO)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListViewEx1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(445, 359)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(445, 359)
        Me.Name = "xuanzehuiyan"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "会员选择"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MEMBER_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents 会员编号 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 会员姓名 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 会员类型 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 手机号码 As System.Windows.Forms.ColumnHeader
End Class
