Partial Class frmCheckStatistics
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_speedyQuery = New System.Windows.Forms.Button
        Me.btn_TJTJ = New System.Windows.Forms.Button
        Me.btn_OutExcel = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbo_CheckStats = New System.Windows.Forms.ComboBox
        Me.chbox_checkStats = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cbo_Names = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chbox_Name = New System.Windows.Forms.CheckBox
        Me.btn_TJ = New System.Windows.Forms.Button
        Me.dtp_EndDate = New System.Windows.Forms.DateTimePicker
        Me.dtp_StartDate = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbo_Months = New System.Windows.Forms.ComboBox
        Me.rdo_SEndDate = New System.Windows.Forms.RadioButton
        Me.rdo_Month = New System.Windows.Forms.RadioButton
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
        Me.CH_Monery = New System.Windows.Forms.ColumnHeader
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tssl_info = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.tssl_MoneryTotal = New System.Windows.Forms.ToolStripStatusLabel
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.cbo_StaticUP = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btn_UP = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_speedyQuery)
        Me.GroupBox1.Controls.Add(Me.btn_TJTJ)
        Me.GroupBox1.Controls.Add(Me.btn_OutExcel)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.chbox_checkStats)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.chbox_Name)
        Me.GroupBox1.Controls.Add(Me.btn_TJ)
        Me.GroupBox1.Controls.Add(Me.dtp_EndDate)
        Me.GroupBox1.Controls.Add(Me.dtp_StartDate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbo_Months)
        Me.GroupBox1.Controls.Add(Me.rdo_SEndDate)
        Me.GroupBox1.Controls.Add(Me.rdo_Month)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1221, 93)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "条件"
        '
        'btn_speedyQuery
        '
        Me.btn_speedyQuery.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn_speedyQuery.Location = New System.Drawing.Point(1097, 17)
        Me.btn_speedyQuery.Name = "btn_speedyQuery"
        Me.btn_speedyQuery.Size = New System.Drawing.Size(106, 31)
        Me.btn_speedyQuery.TabIndex = 17
        Me.btn_speedyQuery.Text = "快速查询"
        Me.btn_speedyQuery.UseVisualStyleBackColor = True
        '
        'btn_TJTJ
        '
        Me.btn_TJTJ.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn_TJTJ.Location = New System.Drawing.Point(990, 17)
        Me.btn_TJTJ.Name = "btn_TJTJ"
        Me.btn_TJTJ.Size = New System.Drawing.Size(94, 31)
        Me.btn_TJTJ.TabIndex = 16
        Me.btn_TJTJ.Text = "脱机统计"
        Me.btn_TJTJ.UseVisualStyleBackColor = True
        '
        'btn_OutExcel
        '
        Me.btn_OutExcel.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn_OutExcel.Location = New System.Drawing.Point(1097, 53)
        Me.btn_OutExcel.Name = "btn_OutExcel"
        Me.btn_OutExcel.Size = New System.Drawing.Size(106, 30)
        Me.btn_OutExcel.TabIndex = 15
        Me.btn_OutExcel.Text = "导出为Excel"
        Me.btn_OutExcel.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cbo_CheckStats)
        Me.Panel2.Location = New System.Drawing.Point(766, 45)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 46)
        Me.Panel2.TabIndex = 14
        Me.Panel2.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "状态："
        '
        'cbo_CheckStats
        '
        Me.cbo_CheckStats.FormattingEnabled = True
        Me.cbo_CheckStats.Items.AddRange(New Object() {"正常考勤", "迟到", "早退", "旷工"})
        Me.cbo_CheckStats.Location = New System.Drawing.Point(63, 13)
        Me.cbo_CheckStats.Name = "cbo_CheckStats"
        Me.cbo_CheckStats.Size = New System.Drawing.Size(121, 20)
        Me.cbo_CheckStats.TabIndex = 12
        Me.cbo_CheckStats.Text = "正常考勤"
        '
        'chbox_checkStats
        '
        Me.chbox_checkStats.AutoSize = True
        Me.chbox_checkStats.Location = New System.Drawing.Point(783, 23)
        Me.chbox_checkStats.Name = "chbox_checkStats"
        Me.chbox_checkStats.Size = New System.Drawing.Size(120, 16)
        Me.chbox_checkStats.TabIndex = 13
        Me.chbox_checkStats.Text = "启用出勤状态查询"
        Me.chbox_checkStats.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cbo_Names)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(530, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(207, 46)
        Me.Panel1.TabIndex = 10
        Me.Panel1.Visible = False
        '
        'cbo_Names
        '
        Me.cbo_Names.FormattingEnabled = True
        Me.cbo_Names.Location = New System.Drawing.Point(51, 16)
        Me.cbo_Names.Name = "cbo_Names"
        Me.cbo_Names.Size = New System.Drawing.Size(139, 20)
        Me.cbo_Names.TabIndex = 1
        Me.cbo_Names.Text = "全部用户"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "姓名："
        '
        'chbox_Name
        '
        Me.chbox_Name.AutoSize = True
        Me.chbox_Name.Location = New System.Drawing.Point(535, 23)
        Me.chbox_Name.Name = "chbox_Name"
        Me.chbox_Name.Size = New System.Drawing.Size(120, 16)
        Me.chbox_Name.TabIndex = 9
        Me.chbox_Name.Text = "启用姓名条件查询"
        Me.chbox_Name.UseVisualStyleBackColor = True
        '
        'btn_TJ
        '
        Me.btn_TJ.Font = New System.Drawing.Font("宋体", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn_TJ.Location = New System.Drawing.Point(990, 53)
        Me.btn_TJ.Name = "btn_TJ"
        Me.btn_TJ.Size = New System.Drawing.Size(95, 31)
        Me.btn_TJ.TabIndex = 8
        Me.btn_TJ.Text = "联机统计"
        Me.btn_TJ.UseVisualStyleBackColor = True
        '
        'dtp_EndDate
        '
        Me.dtp_EndDate.Enabled = False
        Me.dtp_EndDate.Location = New System.Drawing.Point(396, 64)
        Me.dtp_EndDate.Name = "dtp_EndDate"
        Me.dtp_EndDate.Size = New System.Drawing.Size(124, 21)
        Me.dtp_EndDate.TabIndex = 7
        '
        'dtp_StartDate
        '
        Me.dtp_StartDate.Enabled = False
        Me.dtp_StartDate.Location = New System.Drawing.Point(193, 63)
        Me.dtp_StartDate.Name = "dtp_StartDate"
        Me.dtp_StartDate.Size = New System.Drawing.Size(124, 21)
        Me.dtp_StartDate.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(334, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "结束日期："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(129, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "开始日期："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(191, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "月份"
        '
        'cbo_Months
        '
        Me.cbo_Months.FormattingEnabled = True
        Me.cbo_Months.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cbo_Months.Location = New System.Drawing.Point(103, 25)
        Me.cbo_Months.Name = "cbo_Months"
        Me.cbo_Months.Size = New System.Drawing.Size(67, 20)
        Me.cbo_Months.TabIndex = 2
        Me.cbo_Months.Text = "1"
        '
        'rdo_SEndDate
        '
        Me.rdo_SEndDate.AutoSize = True
        Me.rdo_SEndDate.Location = New System.Drawing.Point(21, 65)
        Me.rdo_SEndDate.Name = "rdo_SEndDate"
        Me.rdo_SEndDate.Size = New System.Drawing.Size(83, 16)
        Me.rdo_SEndDate.TabIndex = 1
        Me.rdo_SEndDate.TabStop = True
        Me.rdo_SEndDate.Text = "按起止日期"
        Me.rdo_SEndDate.UseVisualStyleBackColor = True
        '
        'rdo_Month
        '
        Me.rdo_Month.AutoSize = True
        Me.rdo_Month.Location = New System.Drawing.Point(21, 29)
        Me.rdo_Month.Name = "rdo_Month"
        Me.rdo_Month.Size = New System.Drawing.Size(59, 16)
        Me.rdo_Month.TabIndex = 0
        Me.rdo_Month.TabStop = True
        Me.rdo_Month.Text = "按月份"
        Me.rdo_Month.UseVisualStyleBackColor = True
        '
        'lstView_Info
        '
        Me.lstView_Info.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_ID, Me.CH_UserName, Me.CH_Type, Me.CH_Onecheck, Me.CH_TwoCheck, Me.CH_ThreeCheck, Me.CH_FourCheck, Me.CH_FiveCheck, Me.CH_SixCheck, Me.CH_Stats, Me.CH_Date, Me.CH_Monery})
        Me.lstView_Info.FullRowSelect = True
        Me.lstView_Info.GridLines = True
        Me.lstView_Info.Location = New System.Drawing.Point(12, 111)
        Me.lstView_Info.Name = "lstView_Info"
        Me.lstView_Info.Size = New System.Drawing.Size(1221, 424)
        Me.lstView_Info.TabIndex = 1
        Me.lstView_Info.UseCompatibleStateImageBehavior = False
        Me.lstView_Info.View = System.Windows.Forms.View.Details
        '
        'CH_ID
        '
        Me.CH_ID.Text = "员工ID(考勤机工号)"
        Me.CH_ID.Width = 150
        '
        'CH_UserName
        '
        Me.CH_UserName.Text = "用户姓名"
        Me.CH_UserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_UserName.Width = 100
        '
        'CH_Type
        '
        Me.CH_Type.Text = "考勤方式"
        Me.CH_Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Type.Width = 100
        '
        'CH_Onecheck
        '
        Me.CH_Onecheck.Text = "第一次考勤时间"
        Me.CH_Onecheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Onecheck.Width = 100
        '
        'CH_TwoCheck
        '
        Me.CH_TwoCheck.Text = "第二次考勤时间 "
        Me.CH_TwoCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_TwoCheck.Width = 130
        '
        'CH_ThreeCheck
        '
        Me.CH_ThreeCheck.Text = "第三次考勤时间"
        Me.CH_ThreeCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_ThreeCheck.Width = 100
        '
        'CH_FourCheck
        '
        Me.CH_FourCheck.Text = "第四次考勤时间"
        Me.CH_FourCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_FourCheck.Width = 100
        '
        'CH_FiveCheck
        '
        Me.CH_FiveCheck.Text = "第五次考勤时间"
        Me.CH_FiveCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_FiveCheck.Width = 100
        '
        'CH_SixCheck
        '
        Me.CH_SixCheck.Text = "第六次考勤时间"
        Me.CH_SixCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_SixCheck.Width = 100
        '
        'CH_Stats
        '
        Me.CH_Stats.Text = "状态"
        Me.CH_Stats.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Stats.Width = 100
        '
        'CH_Date
        '
        Me.CH_Date.Text = "日期"
        Me.CH_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Date.Width = 141
        '
        'CH_Monery
        '
        Me.CH_Monery.Text = "扣款(元)"
        Me.CH_Monery.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Monery.Width = 67
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl_info, Me.ToolStripProgressBar1, Me.tssl_MoneryTotal})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 536)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1240, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssl_info
        '
        Me.tssl_info.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.tssl_info.Name = "tssl_info"
        Me.tssl_info.Size = New System.Drawing.Size(32, 17)
        Me.tssl_info.Text = "就绪"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Margin = New System.Windows.Forms.Padding(50, 3, 1, 3)
        Me.ToolStripProgressBar1.Maximum = 10000
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(400, 16)
        Me.ToolStripProgressBar1.Visible = False
        '
        'tssl_MoneryTotal
        '
        Me.tssl_MoneryTotal.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tssl_MoneryTotal.ForeColor = System.Drawing.Color.Red
        Me.tssl_MoneryTotal.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.tssl_MoneryTotal.Name = "tssl_MoneryTotal"
        Me.tssl_MoneryTotal.Size = New System.Drawing.Size(39, 17)
        Me.tssl_MoneryTotal.Text = "0000"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "xls"
        Me.SaveFileDialog.FileName = "考勤统计"
        Me.SaveFileDialog.Filter = "Excel文件(*.xls)|*.xls"
        Me.SaveFileDialog.Title = "导出为Excel"
        '
        'cbo_StaticUP
        '
        Me.cbo_StaticUP.FormattingEnabled = True
        Me.cbo_StaticUP.Items.AddRange(New Object() {"正常", "迟到", "早退", "旷工"})
        Me.cbo_StaticUP.Location = New System.Drawing.Point(911, 538)
        Me.cbo_StaticUP.Name = "cbo_StaticUP"
        Me.cbo_StaticUP.Size = New System.Drawing.Size(121, 20)
        Me.cbo_StaticUP.TabIndex = 3
        Me.cbo_StaticUP.Text = "正常"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(855, 541)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "状态："
        '
        'btn_UP
        '
        Me.btn_UP.Location = New System.Drawing.Point(1048, 536)
        Me.btn_UP.Name = "btn_UP"
        Me.btn_UP.Size = New System.Drawing.Size(75, 23)
        Me.btn_UP.TabIndex = 5
        Me.btn_UP.Text = "更新"
        Me.btn_UP.UseVisualStyleBackColor = True
        '
        'frmCheckStatistics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1240, 558)
        Me.Controls.Add(Me.btn_UP)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbo_StaticUP)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.lstView_Info)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmCheckStatistics"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "考勤统计"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtp_EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbo_Months As System.Windows.Forms.ComboBox
    Friend WithEvents rdo_SEndDate As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Month As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbo_Names As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chbox_Name As System.Windows.Forms.CheckBox
End Class
