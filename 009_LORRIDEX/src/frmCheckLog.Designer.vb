<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckLog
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtp_StartDate = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtp_EndDate = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbo_Names = New System.Windows.Forms.ComboBox
        Me.btn_Query = New System.Windows.Forms.Button
        Me.lstView_Info = New System.Windows.Forms.ListView
        Me.CH_ID = New System.Windows.Forms.ColumnHeader
        Me.CH_UserName = New System.Windows.Forms.ColumnHeader
        Me.CH_Type = New System.Windows.Forms.ColumnHeader
        Me.CH_Onecheck = New System.Windows.Forms.ColumnHeader
        Me.CH_TwoCheck = New System.Windows.Forms.ColumnHeader
        Me.CH_ThreeCheck = New System.Windows.Forms.ColumnHeader
        Me.CH_FourCheck = New System.Windows.Forms.ColumnHeader
        Me.CH_FiveCheck = New System.Windows.Forms.ColumnHeader
        Me.CH_SixCheck = New System.Windows.Forms.ColumnHeader
        Me.CH_Stats = New System.Windows.Forms.ColumnHeader
        Me.CH_Date = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtp_StartDate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtp_EndDate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cbo_Names)
        Me.GroupBox1.Controls.Add(Me.btn_Query)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(776, 50)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "查询条件"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "开始日期："
        '
        'dtp_StartDate
        '
        Me.dtp_StartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_StartDate.Location = New System.Drawing.Point(80, 18)
        Me.dtp_StartDate.Name = "dtp_StartDate"
        Me.dtp_StartDate.Size = New System.Drawing.Size(110, 21)
        Me.dtp_StartDate.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "结束日期："
        '
        'dtp_EndDate
        '
        Me.dtp_EndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_EndDate.Location = New System.Drawing.Point(278, 18)
        Me.dtp_EndDate.Name = "dtp_EndDate"
        Me.dtp_EndDate.Size = New System.Drawing.Size(110, 21)
        Me.dtp_EndDate.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(410, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "员工："
        '
        'cbo_Names
        '
        Me.cbo_Names.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Names.FormattingEnabled = True
        Me.cbo_Names.Location = New System.Drawing.Point(454, 18)
        Me.cbo_Names.Name = "cbo_Names"
        Me.cbo_Names.Size = New System.Drawing.Size(130, 20)
        Me.cbo_Names.TabIndex = 5
        '
        'btn_Query
        '
        Me.btn_Query.Location = New System.Drawing.Point(606, 16)
        Me.btn_Query.Name = "btn_Query"
        Me.btn_Query.Size = New System.Drawing.Size(75, 23)
        Me.btn_Query.TabIndex = 6
        Me.btn_Query.Text = "查询"
        Me.btn_Query.UseVisualStyleBackColor = True
        '
        'lstView_Info
        '
        Me.lstView_Info.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_ID, Me.CH_UserName, Me.CH_Type, Me.CH_Onecheck, Me.CH_TwoCheck, Me.CH_ThreeCheck, Me.CH_FourCheck, Me.CH_FiveCheck, Me.CH_SixCheck, Me.CH_Stats, Me.CH_Date})
        Me.lstView_Info.FullRowSelect = True
        Me.lstView_Info.GridLines = True
        Me.lstView_Info.Location = New System.Drawing.Point(12, 62)
        Me.lstView_Info.MultiSelect = False
        Me.lstView_Info.Name = "lstView_Info"
        Me.lstView_Info.Size = New System.Drawing.Size(776, 366)
        Me.lstView_Info.TabIndex = 1
        Me.lstView_Info.UseCompatibleStateImageBehavior = False
        Me.lstView_Info.View = System.Windows.Forms.View.Details
        '
        'CH_ID
        '
        Me.CH_ID.Text = "用户ID"
        Me.CH_ID.Width = 60
        '
        'CH_UserName
        '
        Me.CH_UserName.Text = "姓名"
        Me.CH_UserName.Width = 70
        '
        'CH_Type
        '
        Me.CH_Type.Text = "考勤类型"
        Me.CH_Type.Width = 70
        '
        'CH_Onecheck
        '
        Me.CH_Onecheck.Text = "第一次"
        Me.CH_Onecheck.Width = 62
        '
        'CH_TwoCheck
        '
        Me.CH_TwoCheck.Text = "第二次"
        Me.CH_TwoCheck.Width = 62
        '
        'CH_ThreeCheck
        '
        Me.CH_ThreeCheck.Text = "第三次"
        Me.CH_ThreeCheck.Width = 62
        '
        'CH_FourCheck
        '
        Me.CH_FourCheck.Text = "第四次"
        Me.CH_FourCheck.Width = 62
        '
        'CH_FiveCheck
        '
        Me.CH_FiveCheck.Text = "第五次"
        Me.CH_FiveCheck.Width = 62
        '
        'CH_SixCheck
        '
        Me.CH_SixCheck.Text = "第六次"
        Me.CH_SixCheck.Width = 62
        '
        'CH_Stats
        '
        Me.CH_Stats.Text = "状态"
        Me.CH_Stats.Width = 70
        '
        'CH_Date
        '
        Me.CH_Date.Text = "日期"
        Me.CH_Date.Width = 80
        '
        'frmCheckLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 440)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lstView_Info)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmCheckLog"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "出勤记录"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtp_StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp_EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbo_Names As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Query As System.Windows.Forms.Button
    Friend WithEvents lstView_Info As System.Windows.Forms.ListView
    Friend WithEvents CH_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_UserName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Onecheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_TwoCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_ThreeCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_FourCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_FiveCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_SixCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Stats As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Date As System.Windows.Forms.ColumnHeader
End Class
