<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class yuangongxuanze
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
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.员工编号 = New System.Windows.Forms.ColumnHeader
        Me.员工姓名 = New System.Windows.Forms.ColumnHeader
        Me.职务 = New System.Windows.Forms.ColumnHeader
        Me.基本工资 = New System.Windows.Forms.ColumnHeader
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.MEMBER_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.员工编号, Me.员工姓名, Me.职务, Me.基本工资})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(5, 49)
        Me.ListViewEx1.MultiSelect = False
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(412, 280)
        Me.ListViewEx1.TabIndex = 3
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        '员工编号
        '
        Me.员工编号.Text = "员工编号"
        Me.员工编号.Width = 120
        '
        '员工姓名
        '
        Me.员工姓名.Text = "员工姓名"
        Me.员工姓名.Width = 90
        '
        '职务
        '
        Me.职务.Text = "职务"
        Me.职务.Width = 90
        '
        '基本工资
        '
        Me.基本工资.Text = "基本工资"
        Me.基本工资.Width = 100
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX2.Location = New System.Drawing.Point(328, 16)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(89, 25)
        Me.ButtonX2.TabIndex = 6
        Me.ButtonX2.Text = "查询"
        '
        'MEMBER_NO
        '
        Me.MEMBER_NO.Border.Class = "TextBoxBorder"
        Me.MEMBER_NO.Location = New System.Drawing.Point(100, 18)
        Me.MEMBER_NO.Name = "MEMBER_NO"
        Me.MEMBER_NO.Size = New System.Drawing.Size(222, 21)
        Me.MEMBER_NO.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "员工编号或姓名："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(15, 342)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(353, 12)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "操作说明：选中员工，点击确定即可；或者选中员工，直接双击。"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX3.Location = New System.Drawing.Point(220, 366)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(96, 33)
        Me.ButtonX3.TabIndex = 85
        Me.ButtonX3.Text = "取消"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX4.Location = New System.Drawing.Point(118, 366)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(96, 33)
        Me.ButtonX4.TabIndex = 84
        Me.ButtonX4.Text = "确定"
        '
        'yuangongxuanze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 409)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.ButtonX4)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.MEMBER_NO)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListViewEx1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(438, 447)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(438, 447)
        Me.Name = "yuangongxuanze"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "员工选择"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents 员工编号 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 员工姓名 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 职务 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 基本工资 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MEMBER_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
End Class
