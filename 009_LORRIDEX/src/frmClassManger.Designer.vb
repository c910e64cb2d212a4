<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClassManger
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btn_Cancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Ok = New DevComponents.DotNetBar.ButtonX()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dtp_pan3WSXBSJ = New System.Windows.Forms.DateTimePicker()
        Me.dtp_pan3WSSBSJ = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtp_pan3XWXBSJ = New System.Windows.Forms.DateTimePicker()
        Me.dtp_pan3XWSBSJ = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtp_pan3ZWXBSJ = New System.Windows.Forms.DateTimePicker()
        Me.dtp_pan3ZSSBSJ = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dtp_pan2XWXBSJ = New System.Windows.Forms.DateTimePicker()
        Me.dtp_pan2XWSBSJ = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtp_pan2ZWXBSJ = New System.Windows.Forms.DateTimePicker()
        Me.dtp_pan2ZSSBSJ = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dtp_pan1XWXBSJ = New System.Windows.Forms.DateTimePicker()
        Me.dtp_pan1ZSSBSJ = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rdo_Six = New System.Windows.Forms.RadioButton()
        Me.rdo_Four = New System.Windows.Forms.RadioButton()
        Me.rdo_Two = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btn_ScopeCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_timeScopeOK = New DevComponents.DotNetBar.ButtonX()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.dtp_pan5afOffEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dtp_pan5afOffStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dtp_pan5afEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dtp_pan5afStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dtp_pan5mdOffEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dtp_pan5mdOffStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dtp_pan5mEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dtp_pan5mStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.dtp_pan4afOffEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dtp_pan4afOffStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dtp_pan4mEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dtp_pan4mStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.dtp_pan6evenOffEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.dtp_pan6evenOffStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.dtp_pan6evenEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.dtp_pan6evenStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.dtp_pan6afOffEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.dtp_pan6afOffStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.dtp_pan6afEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dtp_pan6afStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dtp_pan6mdOffEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.dtp_pan6mdOffStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.dtp_pan6mEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.dtp_pan6mStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(545, 328)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.btn_Cancel)
        Me.TabPage1.Controls.Add(Me.btn_Ok)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.rdo_Six)
        Me.TabPage1.Controls.Add(Me.rdo_Four)
        Me.TabPage1.Controls.Add(Me.rdo_Two)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(537, 302)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "考勤时间点设置"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn_Cancel.Location = New System.Drawing.Point(281, 255)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(102, 36)
        Me.btn_Cancel.TabIndex = 16
        Me.btn_Cancel.Text = "取消"
        '
        'btn_Ok
        '
        Me.btn_Ok.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Ok.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn_Ok.Location = New System.Drawing.Point(162, 254)
        Me.btn_Ok.Name = "btn_Ok"
        Me.btn_Ok.Size = New System.Drawing.Size(102, 36)
        Me.btn_Ok.TabIndex = 16
        Me.btn_Ok.Text = "确定"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.dtp_pan3WSXBSJ)
        Me.Panel3.Controls.Add(Me.dtp_pan3WSSBSJ)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.dtp_pan3XWXBSJ)
        Me.Panel3.Controls.Add(Me.dtp_pan3XWSBSJ)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.dtp_pan3ZWXBSJ)
        Me.Panel3.Controls.Add(Me.dtp_pan3ZSSBSJ)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Location = New System.Drawing.Point(305, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 208)
        Me.Panel3.TabIndex = 13
        Me.Panel3.Visible = False
        '
        'dtp_pan3WSXBSJ
        '
        Me.dtp_pan3WSXBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan3WSXBSJ.Location = New System.Drawing.Point(110, 174)
        Me.dtp_pan3WSXBSJ.Name = "dtp_pan3WSXBSJ"
        Me.dtp_pan3WSXBSJ.ShowUpDown = True
        Me.dtp_pan3WSXBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan3WSXBSJ.TabIndex = 15
        '
        'dtp_pan3WSSBSJ
        '
        Me.dtp_pan3WSSBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan3WSSBSJ.Location = New System.Drawing.Point(110, 145)
        Me.dtp_pan3WSSBSJ.Name = "dtp_pan3WSSBSJ"
        Me.dtp_pan3WSSBSJ.ShowUpDown = True
        Me.dtp_pan3WSSBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan3WSSBSJ.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 179)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 12)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "晚上下班时间："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "晚上上班时间："
        '
        'dtp_pan3XWXBSJ
        '
        Me.dtp_pan3XWXBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan3XWXBSJ.Location = New System.Drawing.Point(110, 113)
        Me.dtp_pan3XWXBSJ.Name = "dtp_pan3XWXBSJ"
        Me.dtp_pan3XWXBSJ.ShowUpDown = True
        Me.dtp_pan3XWXBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan3XWXBSJ.TabIndex = 11
        '
        'dtp_pan3XWSBSJ
        '
        Me.dtp_pan3XWSBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan3XWSBSJ.Location = New System.Drawing.Point(110, 80)
        Me.dtp_pan3XWSBSJ.Name = "dtp_pan3XWSBSJ"
        Me.dtp_pan3XWSBSJ.ShowUpDown = True
        Me.dtp_pan3XWSBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan3XWSBSJ.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 12)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "下午下班时间："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 84)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 12)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "下午上班时间："
        '
        'dtp_pan3ZWXBSJ
        '
        Me.dtp_pan3ZWXBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan3ZWXBSJ.Location = New System.Drawing.Point(110, 49)
        Me.dtp_pan3ZWXBSJ.Name = "dtp_pan3ZWXBSJ"
        Me.dtp_pan3ZWXBSJ.ShowUpDown = True
        Me.dtp_pan3ZWXBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan3ZWXBSJ.TabIndex = 7
        '
        'dtp_pan3ZSSBSJ
        '
        Me.dtp_pan3ZSSBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan3ZSSBSJ.Location = New System.Drawing.Point(110, 15)
        Me.dtp_pan3ZSSBSJ.Name = "dtp_pan3ZSSBSJ"
        Me.dtp_pan3ZSSBSJ.ShowUpDown = True
        Me.dtp_pan3ZSSBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan3ZSSBSJ.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "中午下班时间："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 12)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "早上上班时间："
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.dtp_pan2XWXBSJ)
        Me.Panel2.Controls.Add(Me.dtp_pan2XWSBSJ)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.dtp_pan2ZWXBSJ)
        Me.Panel2.Controls.Add(Me.dtp_pan2ZSSBSJ)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(184, 30)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 182)
        Me.Panel2.TabIndex = 12
        Me.Panel2.Visible = False
        '
        'dtp_pan2XWXBSJ
        '
        Me.dtp_pan2XWXBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan2XWXBSJ.Location = New System.Drawing.Point(110, 140)
        Me.dtp_pan2XWXBSJ.Name = "dtp_pan2XWXBSJ"
        Me.dtp_pan2XWXBSJ.ShowUpDown = True
        Me.dtp_pan2XWXBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan2XWXBSJ.TabIndex = 11
        '
        'dtp_pan2XWSBSJ
        '
        Me.dtp_pan2XWSBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan2XWSBSJ.Location = New System.Drawing.Point(110, 96)
        Me.dtp_pan2XWSBSJ.Name = "dtp_pan2XWSBSJ"
        Me.dtp_pan2XWSBSJ.ShowUpDown = True
        Me.dtp_pan2XWSBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan2XWSBSJ.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "下午下班时间："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "下午上班时间："
        '
        'dtp_pan2ZWXBSJ
        '
        Me.dtp_pan2ZWXBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan2ZWXBSJ.Location = New System.Drawing.Point(110, 59)
        Me.dtp_pan2ZWXBSJ.Name = "dtp_pan2ZWXBSJ"
        Me.dtp_pan2ZWXBSJ.ShowUpDown = True
        Me.dtp_pan2ZWXBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan2ZWXBSJ.TabIndex = 7
        '
        'dtp_pan2ZSSBSJ
        '
        Me.dtp_pan2ZSSBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan2ZSSBSJ.Location = New System.Drawing.Point(110, 15)
        Me.dtp_pan2ZSSBSJ.Name = "dtp_pan2ZSSBSJ"
        Me.dtp_pan2ZSSBSJ.ShowUpDown = True
        Me.dtp_pan2ZSSBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan2ZSSBSJ.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "中午下班时间："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "早上上班时间："
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.dtp_pan1XWXBSJ)
        Me.Panel1.Controls.Add(Me.dtp_pan1ZSSBSJ)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(20, 150)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(212, 103)
        Me.Panel1.TabIndex = 11
        Me.Panel1.Visible = False
        '
        'dtp_pan1XWXBSJ
        '
        Me.dtp_pan1XWXBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan1XWXBSJ.Location = New System.Drawing.Point(109, 70)
        Me.dtp_pan1XWXBSJ.Name = "dtp_pan1XWXBSJ"
        Me.dtp_pan1XWXBSJ.ShowUpDown = True
        Me.dtp_pan1XWXBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan1XWXBSJ.TabIndex = 3
        '
        'dtp_pan1ZSSBSJ
        '
        Me.dtp_pan1ZSSBSJ.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan1ZSSBSJ.Location = New System.Drawing.Point(109, 26)
        Me.dtp_pan1ZSSBSJ.Name = "dtp_pan1ZSSBSJ"
        Me.dtp_pan1ZSSBSJ.ShowUpDown = True
        Me.dtp_pan1ZSSBSJ.Size = New System.Drawing.Size(80, 21)
        Me.dtp_pan1ZSSBSJ.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "下午下班时间："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "早上上班时间："
        '
        'rdo_Six
        '
        Me.rdo_Six.AutoSize = True
        Me.rdo_Six.Location = New System.Drawing.Point(30, 124)
        Me.rdo_Six.Name = "rdo_Six"
        Me.rdo_Six.Size = New System.Drawing.Size(95, 16)
        Me.rdo_Six.TabIndex = 10
        Me.rdo_Six.TabStop = True
        Me.rdo_Six.Text = "每天六次考勤"
        Me.rdo_Six.UseVisualStyleBackColor = True
        '
        'rdo_Four
        '
        Me.rdo_Four.AutoSize = True
        Me.rdo_Four.Location = New System.Drawing.Point(30, 73)
        Me.rdo_Four.Name = "rdo_Four"
        Me.rdo_Four.Size = New System.Drawing.Size(95, 16)
        Me.rdo_Four.TabIndex = 9
        Me.rdo_Four.TabStop = True
        Me.rdo_Four.Text = "每天四次考勤"
        Me.rdo_Four.UseVisualStyleBackColor = True
        '
        'rdo_Two
        '
        Me.rdo_Two.AutoSize = True
        Me.rdo_Two.Location = New System.Drawing.Point(30, 24)
        Me.rdo_Two.Name = "rdo_Two"
        Me.rdo_Two.Size = New System.Drawing.Size(95, 16)
        Me.rdo_Two.TabIndex = 8
        Me.rdo_Two.TabStop = True
        Me.rdo_Two.Text = "每天两次考勤"
        Me.rdo_Two.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.btn_ScopeCancel)
        Me.TabPage2.Controls.Add(Me.btn_timeScopeOK)
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(537, 302)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "考勤时间段设置"
        '
        'btn_ScopeCancel
        '
        Me.btn_ScopeCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ScopeCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn_ScopeCancel.Location = New System.Drawing.Point(278, 255)
        Me.btn_ScopeCancel.Name = "btn_ScopeCancel"
        Me.btn_ScopeCancel.Size = New System.Drawing.Size(102, 36)
        Me.btn_ScopeCancel.TabIndex = 19
        Me.btn_ScopeCancel.Text = "取消"
        '
        'btn_timeScopeOK
        '
        Me.btn_timeScopeOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_timeScopeOK.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn_timeScopeOK.Location = New System.Drawing.Point(159, 254)
        Me.btn_timeScopeOK.Name = "btn_timeScopeOK"
        Me.btn_timeScopeOK.Size = New System.Drawing.Size(102, 36)
        Me.btn_timeScopeOK.TabIndex = 18
        Me.btn_timeScopeOK.Text = "确定"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.dtp_pan5afOffEndTime)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.dtp_pan5afOffStartTime)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.dtp_pan5afEndTime)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.dtp_pan5afStartTime)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.dtp_pan5mdOffEndTime)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.dtp_pan5mdOffStartTime)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.dtp_pan5mEndTime)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.dtp_pan5mStartTime)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Location = New System.Drawing.Point(19, 109)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(489, 135)
        Me.Panel5.TabIndex = 1
        Me.Panel5.Visible = False
        '
        'dtp_pan5afOffEndTime
        '
        Me.dtp_pan5afOffEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan5afOffEndTime.Location = New System.Drawing.Point(357, 106)
        Me.dtp_pan5afOffEndTime.Name = "dtp_pan5afOffEndTime"
        Me.dtp_pan5afOffEndTime.ShowUpDown = True
        Me.dtp_pan5afOffEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan5afOffEndTime.TabIndex = 15
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(262, 110)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 12)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "结束考勤时间："
        '
        'dtp_pan5afOffStartTime
        '
        Me.dtp_pan5afOffStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan5afOffStartTime.Location = New System.Drawing.Point(162, 106)
        Me.dtp_pan5afOffStartTime.Name = "dtp_pan5afOffStartTime"
        Me.dtp_pan5afOffStartTime.ShowUpDown = True
        Me.dtp_pan5afOffStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan5afOffStartTime.TabIndex = 13
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(19, 110)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(137, 12)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "下午下班开始考勤时间："
        '
        'dtp_pan5afEndTime
        '
        Me.dtp_pan5afEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan5afEndTime.Location = New System.Drawing.Point(357, 75)
        Me.dtp_pan5afEndTime.Name = "dtp_pan5afEndTime"
        Me.dtp_pan5afEndTime.ShowUpDown = True
        Me.dtp_pan5afEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan5afEndTime.TabIndex = 11
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(262, 79)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 12)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "结束考勤时间："
        '
        'dtp_pan5afStartTime
        '
        Me.dtp_pan5afStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan5afStartTime.Location = New System.Drawing.Point(162, 75)
        Me.dtp_pan5afStartTime.Name = "dtp_pan5afStartTime"
        Me.dtp_pan5afStartTime.ShowUpDown = True
        Me.dtp_pan5afStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan5afStartTime.TabIndex = 9
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(19, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(137, 12)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "下午上班开始考勤时间："
        '
        'dtp_pan5mdOffEndTime
        '
        Me.dtp_pan5mdOffEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan5mdOffEndTime.Location = New System.Drawing.Point(357, 47)
        Me.dtp_pan5mdOffEndTime.Name = "dtp_pan5mdOffEndTime"
        Me.dtp_pan5mdOffEndTime.ShowUpDown = True
        Me.dtp_pan5mdOffEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan5mdOffEndTime.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(262, 51)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 12)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "结束考勤时间："
        '
        'dtp_pan5mdOffStartTime
        '
        Me.dtp_pan5mdOffStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan5mdOffStartTime.Location = New System.Drawing.Point(162, 47)
        Me.dtp_pan5mdOffStartTime.Name = "dtp_pan5mdOffStartTime"
        Me.dtp_pan5mdOffStartTime.ShowUpDown = True
        Me.dtp_pan5mdOffStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan5mdOffStartTime.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(19, 51)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(137, 12)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "中午下班开始考勤时间："
        '
        'dtp_pan5mEndTime
        '
        Me.dtp_pan5mEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan5mEndTime.Location = New System.Drawing.Point(357, 16)
        Me.dtp_pan5mEndTime.Name = "dtp_pan5mEndTime"
        Me.dtp_pan5mEndTime.ShowUpDown = True
        Me.dtp_pan5mEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan5mEndTime.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(262, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 12)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "结束考勤时间："
        '
        'dtp_pan5mStartTime
        '
        Me.dtp_pan5mStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan5mStartTime.Location = New System.Drawing.Point(162, 16)
        Me.dtp_pan5mStartTime.Name = "dtp_pan5mStartTime"
        Me.dtp_pan5mStartTime.ShowUpDown = True
        Me.dtp_pan5mStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan5mStartTime.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(19, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "早上上班开始考勤时间："
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.dtp_pan4afOffEndTime)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.dtp_pan4afOffStartTime)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.dtp_pan4mEndTime)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.dtp_pan4mStartTime)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(19, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(489, 84)
        Me.Panel4.TabIndex = 0
        Me.Panel4.Visible = False
        '
        'dtp_pan4afOffEndTime
        '
        Me.dtp_pan4afOffEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan4afOffEndTime.Location = New System.Drawing.Point(357, 47)
        Me.dtp_pan4afOffEndTime.Name = "dtp_pan4afOffEndTime"
        Me.dtp_pan4afOffEndTime.ShowUpDown = True
        Me.dtp_pan4afOffEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan4afOffEndTime.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(262, 51)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 12)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "结束考勤时间："
        '
        'dtp_pan4afOffStartTime
        '
        Me.dtp_pan4afOffStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan4afOffStartTime.Location = New System.Drawing.Point(162, 47)
        Me.dtp_pan4afOffStartTime.Name = "dtp_pan4afOffStartTime"
        Me.dtp_pan4afOffStartTime.ShowUpDown = True
        Me.dtp_pan4afOffStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan4afOffStartTime.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(19, 51)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(137, 12)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "下午下班开始考勤时间："
        '
        'dtp_pan4mEndTime
        '
        Me.dtp_pan4mEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan4mEndTime.Location = New System.Drawing.Point(357, 16)
        Me.dtp_pan4mEndTime.Name = "dtp_pan4mEndTime"
        Me.dtp_pan4mEndTime.ShowUpDown = True
        Me.dtp_pan4mEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan4mEndTime.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(262, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 12)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "结束考勤时间："
        '
        'dtp_pan4mStartTime
        '
        Me.dtp_pan4mStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan4mStartTime.Location = New System.Drawing.Point(162, 16)
        Me.dtp_pan4mStartTime.Name = "dtp_pan4mStartTime"
        Me.dtp_pan4mStartTime.ShowUpDown = True
        Me.dtp_pan4mStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan4mStartTime.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(137, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "早上上班开始考勤时间："
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.dtp_pan6evenOffEndTime)
        Me.Panel6.Controls.Add(Me.Label33)
        Me.Panel6.Controls.Add(Me.dtp_pan6evenOffStartTime)
        Me.Panel6.Controls.Add(Me.Label34)
        Me.Panel6.Controls.Add(Me.dtp_pan6evenEndTime)
        Me.Panel6.Controls.Add(Me.Label35)
        Me.Panel6.Controls.Add(Me.dtp_pan6evenStartTime)
        Me.Panel6.Controls.Add(Me.Label36)
        Me.Panel6.Controls.Add(Me.dtp_pan6afOffEndTime)
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.dtp_pan6afOffStartTime)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.dtp_pan6afEndTime)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.dtp_pan6afStartTime)
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Controls.Add(Me.dtp_pan6mdOffEndTime)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.Controls.Add(Me.dtp_pan6mdOffStartTime)
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.dtp_pan6mEndTime)
        Me.Panel6.Controls.Add(Me.Label31)
        Me.Panel6.Controls.Add(Me.dtp_pan6mStartTime)
        Me.Panel6.Controls.Add(Me.Label32)
        Me.Panel6.Location = New System.Drawing.Point(21, 10)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(462, 215)
        Me.Panel6.TabIndex = 2
        Me.Panel6.Visible = False
        '
        'dtp_pan6evenOffEndTime
        '
        Me.dtp_pan6evenOffEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6evenOffEndTime.Location = New System.Drawing.Point(357, 168)
        Me.dtp_pan6evenOffEndTime.Name = "dtp_pan6evenOffEndTime"
        Me.dtp_pan6evenOffEndTime.ShowUpDown = True
        Me.dtp_pan6evenOffEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6evenOffEndTime.TabIndex = 23
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(262, 172)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(89, 12)
        Me.Label33.TabIndex = 22
        Me.Label33.Text = "结束考勤时间："
        '
        'dtp_pan6evenOffStartTime
        '
        Me.dtp_pan6evenOffStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6evenOffStartTime.Location = New System.Drawing.Point(162, 168)
        Me.dtp_pan6evenOffStartTime.Name = "dtp_pan6evenOffStartTime"
        Me.dtp_pan6evenOffStartTime.ShowUpDown = True
        Me.dtp_pan6evenOffStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6evenOffStartTime.TabIndex = 21
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(19, 172)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(137, 12)
        Me.Label34.TabIndex = 20
        Me.Label34.Text = "晚上下班开始考勤时间："
        '
        'dtp_pan6evenEndTime
        '
        Me.dtp_pan6evenEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6evenEndTime.Location = New System.Drawing.Point(357, 137)
        Me.dtp_pan6evenEndTime.Name = "dtp_pan6evenEndTime"
        Me.dtp_pan6evenEndTime.ShowUpDown = True
        Me.dtp_pan6evenEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6evenEndTime.TabIndex = 19
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(262, 141)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(89, 12)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = "结束考勤时间："
        '
        'dtp_pan6evenStartTime
        '
        Me.dtp_pan6evenStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6evenStartTime.Location = New System.Drawing.Point(162, 137)
        Me.dtp_pan6evenStartTime.Name = "dtp_pan6evenStartTime"
        Me.dtp_pan6evenStartTime.ShowUpDown = True
        Me.dtp_pan6evenStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6evenStartTime.TabIndex = 17
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(19, 141)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(137, 12)
        Me.Label36.TabIndex = 16
        Me.Label36.Text = "晚上上班开始考勤时间："
        '
        'dtp_pan6afOffEndTime
        '
        Me.dtp_pan6afOffEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6afOffEndTime.Location = New System.Drawing.Point(357, 106)
        Me.dtp_pan6afOffEndTime.Name = "dtp_pan6afOffEndTime"
        Me.dtp_pan6afOffEndTime.ShowUpDown = True
        Me.dtp_pan6afOffEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6afOffEndTime.TabIndex = 15
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(262, 110)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 12)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "结束考勤时间："
        '
        'dtp_pan6afOffStartTime
        '
        Me.dtp_pan6afOffStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6afOffStartTime.Location = New System.Drawing.Point(162, 106)
        Me.dtp_pan6afOffStartTime.Name = "dtp_pan6afOffStartTime"
        Me.dtp_pan6afOffStartTime.ShowUpDown = True
        Me.dtp_pan6afOffStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6afOffStartTime.TabIndex = 13
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(19, 110)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(137, 12)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "下午下班开始考勤时间："
        '
        'dtp_pan6afEndTime
        '
        Me.dtp_pan6afEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6afEndTime.Location = New System.Drawing.Point(357, 75)
        Me.dtp_pan6afEndTime.Name = "dtp_pan6afEndTime"
        Me.dtp_pan6afEndTime.ShowUpDown = True
        Me.dtp_pan6afEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6afEndTime.TabIndex = 11
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(262, 79)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(89, 12)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = "结束考勤时间："
        '
        'dtp_pan6afStartTime
        '
        Me.dtp_pan6afStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6afStartTime.Location = New System.Drawing.Point(162, 75)
        Me.dtp_pan6afStartTime.Name = "dtp_pan6afStartTime"
        Me.dtp_pan6afStartTime.ShowUpDown = True
        Me.dtp_pan6afStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6afStartTime.TabIndex = 9
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(19, 79)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(137, 12)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "下午上班开始考勤时间："
        '
        'dtp_pan6mdOffEndTime
        '
        Me.dtp_pan6mdOffEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6mdOffEndTime.Location = New System.Drawing.Point(357, 47)
        Me.dtp_pan6mdOffEndTime.Name = "dtp_pan6mdOffEndTime"
        Me.dtp_pan6mdOffEndTime.ShowUpDown = True
        Me.dtp_pan6mdOffEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6mdOffEndTime.TabIndex = 7
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(262, 51)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(89, 12)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "结束考勤时间："
        '
        'dtp_pan6mdOffStartTime
        '
        Me.dtp_pan6mdOffStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6mdOffStartTime.Location = New System.Drawing.Point(162, 47)
        Me.dtp_pan6mdOffStartTime.Name = "dtp_pan6mdOffStartTime"
        Me.dtp_pan6mdOffStartTime.ShowUpDown = True
        Me.dtp_pan6mdOffStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6mdOffStartTime.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(19, 51)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(137, 12)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "中午下班开始考勤时间："
        '
        'dtp_pan6mEndTime
        '
        Me.dtp_pan6mEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6mEndTime.Location = New System.Drawing.Point(357, 16)
        Me.dtp_pan6mEndTime.Name = "dtp_pan6mEndTime"
        Me.dtp_pan6mEndTime.ShowUpDown = True
        Me.dtp_pan6mEndTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6mEndTime.TabIndex = 3
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(262, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(89, 12)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "结束考勤时间："
        '
        'dtp_pan6mStartTime
        '
        Me.dtp_pan6mStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_pan6mStartTime.Location = New System.Drawing.Point(162, 16)
        Me.dtp_pan6mStartTime.Name = "dtp_pan6mStartTime"
        Me.dtp_pan6mStartTime.ShowUpDown = True
        Me.dtp_pan6mStartTime.Size = New System.Drawing.Size(74, 21)
        Me.dtp_pan6mStartTime.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(19, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(137, 12)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "早上上班开始考勤时间："
        '
        'frmClassManger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(571, 351)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClassManger"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "班次管理"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dtp_pan3WSXBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_pan3WSSBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan3XWXBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_pan3XWSBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan3ZWXBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_pan3ZSSBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dtp_pan2XWXBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_pan2XWSBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan2ZWXBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_pan2ZSSBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dtp_pan1XWXBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_pan1ZSSBSJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdo_Six As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Four As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Two As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents dtp_pan4mStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents dtp_pan5afOffEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan5afOffStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan5afEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan5afStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan5mdOffEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan5mdOffStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan5mEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan5mStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan4afOffEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan4afOffStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan4mEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents dtp_pan6evenOffEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6evenOffStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6evenEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6evenStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6afOffEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6afOffStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6afEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6afStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6mdOffEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6mdOffStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6mEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents dtp_pan6mStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents btn_Ok As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_Cancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_ScopeCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_timeScopeOK As DevComponents.DotNetBar.ButtonX
End Class
