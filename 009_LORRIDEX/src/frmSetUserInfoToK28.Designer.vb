<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetUserInfoToK28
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
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_Query = New DevComponents.DotNetBar.ButtonX
        Me.txt_UserName = New System.Windows.Forms.TextBox
        Me.txt_UserNO = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lsv_UserInfo = New System.Windows.Forms.ListView
        Me.CH_ID = New System.Windows.Forms.ColumnHeader
        Me.CH_UserNO = New System.Windows.Forms.ColumnHeader
        Me.CH_UserName = New System.Windows.Forms.ColumnHeader
        Me.cms_handle = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_UPUserInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_UpAllUserInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.tsml_delUser = New System.Windows.Forms.ToolStripMenuItem
        Me.tsml_delAllUser = New System.Windows.Forms.ToolStripMenuItem
        Me.tsslClearAll = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsslab_Info = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslab_Info2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox1.SuspendLayout()
        Me.cms_handle.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_Query)
        Me.GroupBox1.Controls.Add(Me.txt_UserName)
        Me.GroupBox1.Controls.Add(Me.txt_UserNO)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(552, 62)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "员工查询_可对单个条件查询"
        '
        'btn_Query
        '
        Me.btn_Query.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Query.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_Query.Location = New System.Drawing.Point(449, 23)
        Me.btn_Query.Name = "btn_Query"
        Me.btn_Query.Size = New System.Drawing.Size(93, 28)
        Me.btn_Query.TabIndex = 5
        Me.btn_Query.Text = "查询"
        '
        'txt_UserName
        '
        Me.txt_UserName.Location = New System.Drawing.Point(308, 27)
        Me.txt_UserName.Name = "txt_UserName"
        Me.txt_UserName.Size = New System.Drawing.Size(126, 21)
        Me.txt_UserName.TabIndex = 3
        '
        'txt_UserNO
        '
        Me.txt_UserNO.Location = New System.Drawing.Point(87, 27)
        Me.txt_UserNO.Name = "txt_UserNO"
        Me.txt_UserNO.Size = New System.Drawing.Size(126, 21)
        Me.txt_UserNO.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(237, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "员工姓名："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "员工编号："
        '
        'lsv_UserInfo
        '
        Me.lsv_UserInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_ID, Me.CH_UserNO, Me.CH_UserName})
        Me.lsv_UserInfo.ContextMenuStrip = Me.cms_handle
        Me.lsv_UserInfo.FullRowSelect = True
        Me.lsv_UserInfo.GridLines = True
        Me.lsv_UserInfo.Location = New System.Drawing.Point(12, 80)
        Me.lsv_UserInfo.Name = "lsv_UserInfo"
        Me.lsv_UserInfo.Size = New System.Drawing.Size(552, 375)
        Me.lsv_UserInfo.TabIndex = 1
        Me.lsv_UserInfo.UseCompatibleStateImageBehavior = False
        Me.lsv_UserInfo.View = System.Windows.Forms.View.Details
        '
        'CH_ID
        '
        Me.CH_ID.Text = "ID"
        Me.CH_ID.Width = 69
        '
        'CH_UserNO
        '
        Me.CH_UserNO.Text = "员工编号(对应考勤机工号)"
        Me.CH_UserNO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_UserNO.Width = 189
        '
        'CH_UserName
        '
        Me.CH_UserName.Text = "员工姓名"
        Me.CH_UserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_UserName.Width = 285
        '
        'cms_handle
        '
        Me.cms_handle.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_UPUserInfo, Me.tsmi_UpAllUserInfo, Me.tsml_delUser, Me.tsml_delAllUser, Me.tsslClearAll})
        Me.cms_handle.Name = "cms_handle"
        Me.cms_handle.Size = New System.Drawing.Size(245, 114)
        '
        'tsmi_UPUserInfo
        '
        Me.tsmi_UPUserInfo.Name = "tsmi_UPUserInfo"
        Me.tsmi_UPUserInfo.Size = New System.Drawing.Size(244, 22)
        Me.tsmi_UPUserInfo.Text = "将此员工添加进考勤机"
        '
        'tsmi_UpAllUserInfo
        '
        Me.tsmi_UpAllUserInfo.Name = "tsmi_UpAllUserInfo"
        Me.tsmi_UpAllUserInfo.Size = New System.Drawing.Size(244, 22)
        Me.tsmi_UpAllUserInfo.Text = "将所有员工添加进考勤机"
        '
        'tsml_delUser
        '
        Me.tsml_delUser.Name = "tsml_delUser"
        Me.tsml_delUser.Size = New System.Drawing.Size(244, 22)
        Me.tsml_delUser.Text = "将此员工信息从考勤机中删除"
        '
        'tsml_delAllUser
        '
        Me.tsml_delAllUser.Name = "tsml_delAllUser"
        Me.tsml_delAllUser.Size = New System.Drawing.Size(244, 22)
        Me.tsml_delAllUser.Text = "将所有员工信息从考勤机中删除"
        '
        'tsslClearAll
        '
        Me.tsslClearAll.Name = "tsslClearAll"
        Me.tsslClearAll.Size = New System.Drawing.Size(244, 22)
        Me.tsslClearAll.Text = "清空所有考勤记录"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslab_Info, Me.tsslab_Info2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 463)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(572, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslab_Info
        '
        Me.tsslab_Info.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.tsslab_Info.Name = "tsslab_Info"
        Me.tsslab_Info.Size = New System.Drawing.Size(36, 17)
        Me.tsslab_Info.Text = "提示!"
        '
        'tsslab_Info2
        '
        Me.tsslab_Info2.Margin = New System.Windows.Forms.Padding(300, 3, 0, 2)
        Me.tsslab_Info2.Name = "tsslab_Info2"
        Me.tsslab_Info2.Size = New System.Drawing.Size(36, 17)
        Me.tsslab_Info2.Text = "0000"
        '
        'frmSetUserInfoToK28
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 485)
        Me.Controls.Add(Me.lsv_UserInfo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmSetUserInfoToK28"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "员工信息考勤机登记"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.cms_handle.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_UserName As System.Windows.Forms.TextBox
    Friend WithEvents txt_UserNO As System.Windows.Forms.TextBox
    Friend WithEvents lsv_UserInfo As System.Windows.Forms.ListView
    Friend WithEvents CH_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_UserNO As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_UserName As System.Windows.Forms.ColumnHeader
    Friend WithEvents cms_handle As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_UPUserInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_UpAllUserInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslab_Info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslab_Info2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsml_delUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsml_delAllUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsslClearAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_Query As DevComponents.DotNetBar.ButtonX
End Class
