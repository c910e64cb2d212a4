<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheck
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
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btn2_Cancel = New DevComponents.DotNetBar.ButtonX
        Me.btn2_Sure = New DevComponents.DotNetBar.ButtonX
        Me.cbo_noWorkMonery = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.cbo_earlyMonery = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.cbo_belateMonery = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btn_baseCancel = New DevComponents.DotNetBar.ButtonX
        Me.btn_baseOk = New DevComponents.DotNetBar.ButtonX
        Me.cbo_baseCountTime = New System.Windows.Forms.ComboBox
        Me.cbo_baseBeginDay = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbo_baseBeginWeekday = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btn1_calcCancel = New DevComponents.DotNetBar.ButtonX
        Me.btn1_calcOk = New DevComponents.DotNetBar.ButtonX
        Me.cbo_offdutyByPushWorkTime = New System.Windows.Forms.ComboBox
        Me.cbo_earlyByNeglectWorkTime = New System.Windows.Forms.ComboBox
        Me.cbo_belateByNelectWorkTime = New System.Windows.Forms.ComboBox
        Me.cbo_earlyTime = New System.Windows.Forms.ComboBox
        Me.cbo_belateTime = New System.Windows.Forms.ComboBox
        Me.cbo_noOffdutyLog = New System.Windows.Forms.ComboBox
        Me.cbo_noWorkLog = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.btn2_Cancel)
        Me.TabPage3.Controls.Add(Me.btn2_Sure)
        Me.TabPage3.Controls.Add(Me.cbo_noWorkMonery)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.cbo_earlyMonery)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.cbo_belateMonery)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(542, 232)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "扣款计算"
        '
        'btn2_Cancel
        '
        Me.btn2_Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn2_Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn2_Cancel.Location = New System.Drawing.Point(285, 165)
        Me.btn2_Cancel.Name = "btn2_Cancel"
        Me.btn2_Cancel.Size = New System.Drawing.Size(120, 37)
        Me.btn2_Cancel.TabIndex = 34
        Me.btn2_Cancel.Text = "取消"
        '
        'btn2_Sure
        '
        Me.btn2_Sure.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn2_Sure.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn2_Sure.Location = New System.Drawing.Point(141, 165)
        Me.btn2_Sure.Name = "btn2_Sure"
        Me.btn2_Sure.Size = New System.Drawing.Size(120, 37)
        Me.btn2_Sure.TabIndex = 33
        Me.btn2_Sure.Text = "确定"
        '
        'cbo_noWorkMonery
        '
        Me.cbo_noWorkMonery.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_noWorkMonery.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_noWorkMonery.FormattingEnabled = True
        Me.cbo_noWorkMonery.Items.AddRange(New Object() {"10", "15", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.cbo_noWorkMonery.Location = New System.Drawing.Point(157, 96)
        Me.cbo_noWorkMonery.Name = "cbo_noWorkMonery"
        Me.cbo_noWorkMonery.Size = New System.Drawing.Size(79, 20)
        Me.cbo_noWorkMonery.TabIndex = 32
        Me.cbo_noWorkMonery.Text = "50"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label23.Location = New System.Drawing.Point(242, 99)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "元"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label24.Location = New System.Drawing.Point(29, 100)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(125, 12)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "一次旷工扣除人民币："
        '
        'cbo_earlyMonery
        '
        Me.cbo_earlyMonery.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_earlyMonery.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_earlyMonery.FormattingEnabled = True
        Me.cbo_earlyMonery.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "15", "20", "30", "40", "50"})
        Me.cbo_earlyMonery.Location = New System.Drawing.Point(157, 61)
        Me.cbo_earlyMonery.Name = "cbo_earlyMonery"
        Me.cbo_earlyMonery.Size = New System.Drawing.Size(79, 20)
        Me.cbo_earlyMonery.TabIndex = 29
        Me.cbo_earlyMonery.Text = "10"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label21.Location = New System.Drawing.Point(242, 69)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "元"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.Location = New System.Drawing.Point(29, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(125, 12)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "一次早退扣除人民币："
        '
        'cbo_belateMonery
        '
        Me.cbo_belateMonery.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_belateMonery.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_belateMonery.FormattingEnabled = True
        Me.cbo_belateMonery.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "15", "20", "30", "40", "50"})
        Me.cbo_belateMonery.Location = New System.Drawing.Point(157, 29)
        Me.cbo_belateMonery.Name = "cbo_belateMonery"
        Me.cbo_belateMonery.Size = New System.Drawing.Size(79, 20)
        Me.cbo_belateMonery.TabIndex = 26
        Me.cbo_belateMonery.Text = "10"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.Location = New System.Drawing.Point(242, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "元"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.Location = New System.Drawing.Point(29, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(125, 12)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "一次迟到扣除人民币："
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.btn_baseCancel)
        Me.TabPage1.Controls.Add(Me.btn_baseOk)
        Me.TabPage1.Controls.Add(Me.cbo_baseCountTime)
        Me.TabPage1.Controls.Add(Me.cbo_baseBeginDay)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.cbo_baseBeginWeekday)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(542, 232)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本设置"
        '
        'btn_baseCancel
        '
        Me.btn_baseCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_baseCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_baseCancel.Location = New System.Drawing.Point(282, 166)
        Me.btn_baseCancel.Name = "btn_baseCancel"
        Me.btn_baseCancel.Size = New System.Drawing.Size(120, 41)
        Me.btn_baseCancel.TabIndex = 13
        Me.btn_baseCancel.Text = "取消"
        '
        'btn_baseOk
        '
        Me.btn_baseOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_baseOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_baseOk.Location = New System.Drawing.Point(140, 166)
        Me.btn_baseOk.Name = "btn_baseOk"
        Me.btn_baseOk.Size = New System.Drawing.Size(120, 41)
        Me.btn_baseOk.TabIndex = 13
        Me.btn_baseOk.Text = "确定"
        '
        'cbo_baseCountTime
        '
        Me.cbo_baseCountTime.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_baseCountTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_baseCountTime.FormattingEnabled = True
        Me.cbo_baseCountTime.Items.AddRange(New Object() {"60", "90"})
        Me.cbo_baseCountTime.Location = New System.Drawing.Point(162, 109)
        Me.cbo_baseCountTime.Name = "cbo_baseCountTime"
        Me.cbo_baseCountTime.Size = New System.Drawing.Size(88, 20)
        Me.cbo_baseCountTime.TabIndex = 12
        Me.cbo_baseCountTime.Text = "60"
        '
        'cbo_baseBeginDay
        '
        Me.cbo_baseBeginDay.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_baseBeginDay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_baseBeginDay.FormattingEnabled = True
        Me.cbo_baseBeginDay.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.cbo_baseBeginDay.Location = New System.Drawing.Point(82, 70)
        Me.cbo_baseBeginDay.Name = "cbo_baseBeginDay"
        Me.cbo_baseBeginDay.Size = New System.Drawing.Size(88, 20)
        Me.cbo_baseBeginDay.TabIndex = 11
        Me.cbo_baseBeginDay.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(263, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "分钟"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "有效考勤记录间隔时间："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(182, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "号开始"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "每月从"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(186, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "开始"
        '
        'cbo_baseBeginWeekday
        '
        Me.cbo_baseBeginWeekday.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_baseBeginWeekday.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_baseBeginWeekday.FormattingEnabled = True
        Me.cbo_baseBeginWeekday.Items.AddRange(New Object() {"星期一", "星期二", "星期三", "星期四", "星期五", "星期六", "星期日"})
        Me.cbo_baseBeginWeekday.Location = New System.Drawing.Point(82, 28)
        Me.cbo_baseBeginWeekday.Name = "cbo_baseBeginWeekday"
        Me.cbo_baseBeginWeekday.Size = New System.Drawing.Size(88, 20)
        Me.cbo_baseBeginWeekday.TabIndex = 1
        Me.cbo_baseBeginWeekday.Text = "星期一"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(17, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "每周从"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.btn1_calcCancel)
        Me.TabPage2.Controls.Add(Me.btn1_calcOk)
        Me.TabPage2.Controls.Add(Me.cbo_offdutyByPushWorkTime)
        Me.TabPage2.Controls.Add(Me.cbo_earlyByNeglectWorkTime)
        Me.TabPage2.Controls.Add(Me.cbo_belateByNelectWorkTime)
        Me.TabPage2.Controls.Add(Me.cbo_earlyTime)
        Me.TabPage2.Controls.Add(Me.cbo_belateTime)
        Me.TabPage2.Controls.Add(Me.cbo_noOffdutyLog)
        Me.TabPage2.Controls.Add(Me.cbo_noWorkLog)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(542, 232)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "考勤计算"
        '
        'btn1_calcCancel
        '
        Me.btn1_calcCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn1_calcCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn1_calcCancel.Location = New System.Drawing.Point(277, 177)
        Me.btn1_calcCancel.Name = "btn1_calcCancel"
        Me.btn1_calcCancel.Size = New System.Drawing.Size(120, 37)
        Me.btn1_calcCancel.TabIndex = 26
        Me.btn1_calcCancel.Text = "取消"
        '
        'btn1_calcOk
        '
        Me.btn1_calcOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn1_calcOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn1_calcOk.Location = New System.Drawing.Point(133, 177)
        Me.btn1_calcOk.Name = "btn1_calcOk"
        Me.btn1_calcOk.Size = New System.Drawing.Size(120, 37)
        Me.btn1_calcOk.TabIndex = 26
        Me.btn1_calcOk.Text = "确定"
        '
        'cbo_offdutyByPushWorkTime
        '
        Me.cbo_offdutyByPushWorkTime.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_offdutyByPushWorkTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_offdutyByPushWorkTime.FormattingEnabled = True
        Me.cbo_offdutyByPushWorkTime.Items.AddRange(New Object() {"30", "40", "50", "60", "90", "120"})
        Me.cbo_offdutyByPushWorkTime.Location = New System.Drawing.Point(106, 130)
        Me.cbo_offdutyByPushWorkTime.Name = "cbo_offdutyByPushWorkTime"
        Me.cbo_offdutyByPushWorkTime.Size = New System.Drawing.Size(79, 20)
        Me.cbo_offdutyByPushWorkTime.TabIndex = 25
        Me.cbo_offdutyByPushWorkTime.Text = "30"
        '
        'cbo_earlyByNeglectWorkTime
        '
        Me.cbo_earlyByNeglectWorkTime.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_earlyByNeglectWorkTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_earlyByNeglectWorkTime.FormattingEnabled = True
        Me.cbo_earlyByNeglectWorkTime.Items.AddRange(New Object() {"30", "40", "50", "60", "90", "120"})
        Me.cbo_earlyByNeglectWorkTime.Location = New System.Drawing.Point(106, 101)
        Me.cbo_earlyByNeglectWorkTime.Name = "cbo_earlyByNeglectWorkTime"
        Me.cbo_earlyByNeglectWorkTime.Size = New System.Drawing.Size(79, 20)
        Me.cbo_earlyByNeglectWorkTime.TabIndex = 24
        Me.cbo_earlyByNeglectWorkTime.Text = "30"
        '
        'cbo_belateByNelectWorkTime
        '
        Me.cbo_belateByNelectWorkTime.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_belateByNelectWorkTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_belateByNelectWorkTime.FormattingEnabled = True
        Me.cbo_belateByNelectWorkTime.Items.AddRange(New Object() {"30", "40", "50", "60", "90", "120"})
        Me.cbo_belateByNelectWorkTime.Location = New System.Drawing.Point(106, 74)
        Me.cbo_belateByNelectWorkTime.Name = "cbo_belateByNelectWorkTime"
        Me.cbo_belateByNelectWorkTime.Size = New System.Drawing.Size(79, 20)
        Me.cbo_belateByNelectWorkTime.TabIndex = 23
        Me.cbo_belateByNelectWorkTime.Text = "30"
        '
        'cbo_earlyTime
        '
        Me.cbo_earlyTime.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_earlyTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_earlyTime.FormattingEnabled = True
        Me.cbo_earlyTime.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "15", "20", "30", "40", "50", "60"})
        Me.cbo_earlyTime.Location = New System.Drawing.Point(106, 47)
        Me.cbo_earlyTime.Name = "cbo_earlyTime"
        Me.cbo_earlyTime.Size = New System.Drawing.Size(79, 20)
        Me.cbo_earlyTime.TabIndex = 22
        Me.cbo_earlyTime.Text = "1"
        '
        'cbo_belateTime
        '
        Me.cbo_belateTime.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_belateTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_belateTime.FormattingEnabled = True
        Me.cbo_belateTime.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "15", "20", "30", "40", "50", "60"})
        Me.cbo_belateTime.Location = New System.Drawing.Point(106, 19)
        Me.cbo_belateTime.Name = "cbo_belateTime"
        Me.cbo_belateTime.Size = New System.Drawing.Size(79, 20)
        Me.cbo_belateTime.TabIndex = 21
        Me.cbo_belateTime.Text = "1"
        '
        'cbo_noOffdutyLog
        '
        Me.cbo_noOffdutyLog.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_noOffdutyLog.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_noOffdutyLog.FormattingEnabled = True
        Me.cbo_noOffdutyLog.Items.AddRange(New Object() {"早退", "旷工"})
        Me.cbo_noOffdutyLog.Location = New System.Drawing.Point(451, 49)
        Me.cbo_noOffdutyLog.Name = "cbo_noOffdutyLog"
        Me.cbo_noOffdutyLog.Size = New System.Drawing.Size(75, 20)
        Me.cbo_noOffdutyLog.TabIndex = 15
        Me.cbo_noOffdutyLog.Text = "早退"
        '
        'cbo_noWorkLog
        '
        Me.cbo_noWorkLog.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbo_noWorkLog.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_noWorkLog.FormattingEnabled = True
        Me.cbo_noWorkLog.Items.AddRange(New Object() {"迟到", "旷工"})
        Me.cbo_noWorkLog.Location = New System.Drawing.Point(451, 20)
        Me.cbo_noWorkLog.Name = "cbo_noWorkLog"
        Me.cbo_noWorkLog.Size = New System.Drawing.Size(75, 20)
        Me.cbo_noWorkLog.TabIndex = 14
        Me.cbo_noWorkLog.Text = "迟到"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(311, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(137, 12)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "下班无签退记录时记为："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(196, 134)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 12)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "分钟后签退记为加班"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(64, 134)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "下班："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(196, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 12)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "分钟记为旷工"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 102)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 12)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "一次早退大于："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(196, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 12)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "分钟记为旷工"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 12)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "一次迟到大于："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(310, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 12)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "上班无签到记录时记为："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(196, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "分钟签退记为早退"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(28, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "下班前提前："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(196, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "分钟签到记为迟到"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(28, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "上班后超过："
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(550, 258)
        Me.TabControl1.TabIndex = 2
        '
        'frmCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(573, 280)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCheck"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "考勤规则"
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btn2_Cancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn2_Sure As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbo_noWorkMonery As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cbo_earlyMonery As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cbo_belateMonery As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btn_baseCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_baseOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbo_baseCountTime As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_baseBeginDay As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbo_baseBeginWeekday As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btn1_calcCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn1_calcOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbo_offdutyByPushWorkTime As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_earlyByNeglectWorkTime As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_belateByNelectWorkTime As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_earlyTime As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_belateTime As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_noOffdutyLog As System.Windows.Forms.ComboBox
    Friend WithEvents cbo_noWorkLog As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
End Class
