Partial Class frmCheckStatistics1
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckStatistics1))
        Me.btn_speedyQuery = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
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
        Me.CH_Stats = New System.Windows.Forms.ColumnHeader
        Me.CH_Date = New System.Windows.Forms.ColumnHeader
        Me.CH_SixCheck = New System.Windows.Forms.ColumnHeader
        Me.CH_FourCheck = New System.Windows.Forms.ColumnHeader
        Me.CH_FiveCheck = New System.Windows.Forms.ColumnHeader
        Me.CH_Monery = New System.Windows.Forms.ColumnHeader
        Me.Label6 = New System.Windows.Forms.Label
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.cbo_StaticUP = New System.Windows.Forms.ComboBox
        Me.CH_ThreeCheck = New System.Windows.Forms.ColumnHeader
        Me.CH_TwoCheck = New System.Windows.Forms.ColumnHeader
        Me.CH_Onecheck = New System.Windows.Forms.ColumnHeader
        Me.lstView_Info = New System.Windows.Forms.ListView
        Me.CH_ID = New System.Windows.Forms.ColumnHeader
        Me.CH_UserName = New System.Windows.Forms.ColumnHeader
        Me.CH_Type = New System.Windows.Forms.ColumnHeader
        Me.btn_UP = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tssl_info = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.tssl_MoneryTotal = New System.Windows.Forms.ToolStripStatusLabel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_speedyQuery
        '
        Me.btn_speedyQuery.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn_speedyQuery.Location = New System.Drawing.Point(1004, 17)
        Me.btn_speedyQuery.Name = "btn_speedyQuery"
        Me.btn_speedyQuery.Size = New System.Drawing.Size(82, 31)
        Me.btn_speedyQuery.TabIndex = 17
        Me.btn_speedyQuery.Text = "快速查询"
        Me.btn_speedyQuery.UseVisualStyleBackColor = True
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
        Me.GroupBox1.Location = New System.Drawing.Point(12, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1099, 93)
        Me.GroupBox1.TabIndex = 133
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "条件"
        '
        'btn_TJTJ
        '
        Me.btn_TJTJ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn_TJTJ.Location = New System.Drawing.Point(913, 17)
        Me.btn_TJTJ.Name = "btn_TJTJ"
        Me.btn_TJTJ.Size = New System.Drawing.Size(79, 31)
        Me.btn_TJTJ.TabIndex = 16
        Me.btn_TJTJ.Text = "脱机统计"
        Me.btn_TJTJ.UseVisualStyleBackColor = True
        '
        'btn_OutExcel
        '
        Me.btn_OutExcel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn_OutExcel.Location = New System.Drawing.Point(1004, 53)
        Me.btn_OutExcel.Name = "btn_OutExcel"
        Me.btn_OutExcel.Size = New System.Drawing.Size(82, 30)
        Me.btn_OutExcel.TabIndex = 15
        Me.btn_OutExcel.Text = "导出为Excel"
        Me.btn_OutExcel.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cbo_CheckStats)
        Me.Panel2.Location = New System.Drawing.Point(702, 45)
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
        Me.chbox_checkStats.Location = New System.Drawing.Point(719, 23)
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
        Me.Panel1.Location = New System.Drawing.Point(492, 45)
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
        Me.chbox_Name.Location = New System.Drawing.Point(497, 23)
        Me.chbox_Name.Name = "chbox_Name"
        Me.chbox_Name.Size = New System.Drawing.Size(120, 16)
        Me.chbox_Name.TabIndex = 9
        Me.chbox_Name.Text = "启用姓名条件查询"
        Me.chbox_Name.UseVisualStyleBackColor = True
        '
        'btn_TJ
        '
        Me.btn_TJ.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btn_TJ.Location = New System.Drawing.Point(913, 53)
        Me.btn_TJ.Name = "btn_TJ"
        Me.btn_TJ.Size = New System.Drawing.Size(80, 31)
        Me.btn_TJ.TabIndex = 8
        Me.btn_TJ.Text = "联机统计"
        Me.btn_TJ.UseVisualStyleBackColor = True
        '
        'dtp_EndDate
        '
        Me.dtp_EndDate.Enabled = False
        Me.dtp_EndDate.Location = New System.Drawing.Point(365, 62)
        Me.dtp_EndDate.Name = "dtp_EndDate"
        Me.dtp_EndDate.Size = New System.Drawing.Size(124, 21)
        Me.dtp_EndDate.TabIndex = 7
        '
        'dtp_StartDate
        '
        Me.dtp_StartDate.Enabled = False
        Me.dtp_StartDate.Location = New System.Drawing.Point(162, 61)
        Me.dtp_StartDate.Name = "dtp_StartDate"
        Me.dtp_StartDate.Size = New System.Drawing.Size(124, 21)
        Me.dtp_StartDate.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(303, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "结束日期："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(98, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "开始日期："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(183, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "月份"
        '
        'cbo_Months
        '
        Me.cbo_Months.FormattingEnabled = True
        Me.cbo_Months.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cbo_Months.Location = New System.Drawing.Point(95, 25)
        Me.cbo_Months.Name = "cbo_Months"
        Me.cbo_Months.Size = New System.Drawing.Size(67, 20)
        Me.cbo_Months.TabIndex = 2
        Me.cbo_Months.Text = "1"
        '
        'rdo_SEndDate
        '
        Me.rdo_SEndDate.AutoSize = True
        Me.rdo_SEndDate.Location = New System.Drawing.Point(13, 65)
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
        Me.rdo_Month.Location = New System.Drawing.Point(13, 29)
        Me.rdo_Month.Name = "rdo_Month"
        Me.rdo_Month.Size = New System.Drawing.Size(59, 16)
        Me.rdo_Month.TabIndex = 0
        Me.rdo_Month.TabStop = True
        Me.rdo_Month.Text = "按月份"
        Me.rdo_Month.UseVisualStyleBackColor = True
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
        'CH_SixCheck
        '
        Me.CH_SixCheck.Text = "第六次考勤时间"
        Me.CH_SixCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_SixCheck.Width = 100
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
        'CH_Monery
        '
        Me.CH_Monery.Text = "扣款(元)"
        Me.CH_Monery.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Monery.Width = 67
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(851, 722)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 137
        Me.Label6.Text = "状态："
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
        Me.cbo_StaticUP.Location = New System.Drawing.Point(907, 719)
        Me.cbo_StaticUP.Name = "cbo_StaticUP"
        Me.cbo_StaticUP.Size = New System.Drawing.Size(121, 20)
        Me.cbo_StaticUP.TabIndex = 136
        Me.cbo_StaticUP.Text = "正常"
        '
        'CH_ThreeCheck
        '
        Me.CH_ThreeCheck.Text = "第三次考勤时间"
        Me.CH_ThreeCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_ThreeCheck.Width = 100
        '
        'CH_TwoCheck
        '
        Me.CH_TwoCheck.Text = "第二次考勤时间 "
        Me.CH_TwoCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_TwoCheck.Width = 130
        '
        'CH_Onecheck
        '
        Me.CH_Onecheck.Text = "第一次考勤时间"
        Me.CH_Onecheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Onecheck.Width = 100
        '
        'lstView_Info
        '
        Me.lstView_Info.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_ID, Me.CH_UserName, Me.CH_Type, Me.CH_Onecheck, Me.CH_TwoCheck, Me.CH_ThreeCheck, Me.CH_FourCheck, Me.CH_FiveCheck, Me.CH_SixCheck, Me.CH_Stats, Me.CH_Date, Me.CH_Monery})
        Me.lstView_Info.FullRowSelect = True
        Me.lstView_Info.GridLines = True
        Me.lstView_Info.Location = New System.Drawing.Point(12, 146)
        Me.lstView_Info.Name = "lstView_Info"
        Me.lstView_Info.Size = New System.Drawing.Size(1099, 508)
        Me.lstView_Info.TabIndex = 134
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
        'btn_UP
        '
        Me.btn_UP.Location = New System.Drawing.Point(1044, 717)
        Me.btn_UP.Name = "btn_UP"
        Me.btn_UP.Size = New System.Drawing.Size(75, 23)
        Me.btn_UP.TabIndex = 138
        Me.btn_UP.Text = "更新"
        Me.btn_UP.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1004, 663)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 142
        Me.Button1.Text = "更新"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(811, 668)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 141
        Me.Label7.Text = "状态："
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"正常", "迟到", "早退", "旷工"})
        Me.ComboBox1.Location = New System.Drawing.Point(868, 665)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.TabIndex = 140
        Me.ComboBox1.Text = "正常"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.StatusStrip1.BackgroundImage = My.Resources.Resources.背景2
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl_info, Me.ToolStripProgressBar1, Me.tssl_MoneryTotal, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 663)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1124, 22)
        Me.StatusStrip1.TabIndex = 139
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
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources._6
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(1093, 7)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 132
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources._42
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(1093, 7)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 131
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.背景0
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox3.Location = New System.Drawing.Point(0, 685)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1124, 10)
        Me.PictureBox3.TabIndex = 130
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.背景2
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(0, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1124, 628)
        Me.PictureBox2.TabIndex = 129
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.kaoqingtongji
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1124, 41)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(134, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'frmCheckStatistics1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 695)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbo_StaticUP)
        Me.Controls.Add(Me.btn_UP)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lstView_Info)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCheckStatistics1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "考勤统计"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
