<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class yuyuetixingtanchu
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.会员编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.会员姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.手机号码 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.服务员工 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.预约时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.提醒状态 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.操作员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.服务项目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Label22 = New System.Windows.Forms.Label
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(293, 327)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(123, 43)
        Me.ButtonX4.TabIndex = 65
        Me.ButtonX4.Text = "取消"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(156, 327)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(123, 43)
        Me.ButtonX1.TabIndex = 66
        Me.ButtonX1.Text = "确认"
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Location = New System.Drawing.Point(-4, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(590, 289)
        Me.TabControl1.TabIndex = 68
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.DataGridViewX1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(590, 263)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.会员编号, Me.会员姓名, Me.手机号码, Me.服务员工, Me.预约时间, Me.提醒状态, Me.操作员, Me.服务项目, Me.备注})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(15, 4)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.Size = New System.Drawing.Size(558, 254)
        Me.DataGridViewX1.TabIndex = 69
        '
        '会员编号
        '
        Me.会员编号.HeaderText = "会员编号"
        Me.会员编号.Name = "会员编号"
        Me.会员编号.ReadOnly = True
        '
        '会员姓名
        '
        Me.会员姓名.HeaderText = "会员姓名"
        Me.会员姓名.MinimumWidth = 2
        Me.会员姓名.Name = "会员姓名"
        Me.会员姓名.ReadOnly = True
        '
        '手机号码
        '
        Me.手机号码.HeaderText = "手机号码"
        Me.手机号码.Name = "手机号码"
        Me.手机号码.ReadOnly = True
        '
        '服务员工
        '
        Me.服务员工.HeaderText = "服务员工"
        Me.服务员工.Name = "服务员工"
        Me.服务员工.ReadOnly = True
        '
        '预约时间
        '
        Me.预约时间.HeaderText = "预约时间"
        Me.预约时间.MinimumWidth = 2
        Me.预约时间.Name = "预约时间"
        Me.预约时间.ReadOnly = True
        '
        '提醒状态
        '
        Me.提醒状态.HeaderText = "提醒状态"
        Me.提醒状态.Name = "提醒状态"
        Me.提醒状态.ReadOnly = True
        '
        '操作员
        '
        Me.操作员.HeaderText = "操作员"
        Me.操作员.Name = "操作员"
        Me.操作员.ReadOnly = True
        '
        '服务项目
        '
        Me.服务项目.HeaderText = "服务项目"
        Me.服务项目.MinimumWidth = 2
        Me.服务项目.Name = "服务项目"
        Me.服务项目.ReadOnly = True
        Me.服务项目.Width = 150
        '
        '备注
        '
        Me.备注.HeaderText = "备注"
        Me.备注.Name = "备注"
        Me.备注.ReadOnly = True
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "预约提醒"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(58, 302)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(329, 12)
        Me.Label22.TabIndex = 254
        Me.Label22.Text = "提示：查询更多预约信息请选择："&Global.Microsoft.VisualBasic.ChrW(34)&"实用工具"&Global.Microsoft.VisualBasic.ChrW(34)&"--"&Global.Microsoft.VisualBasic.ChrW(34)&"预约管理"&Global.Microsoft.VisualBasic.ChrW(34)&"。"
        '
        'yuyuetixingtanchu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(580, 379)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonX4)
        Me.Controls.Add(Me.ButtonX1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(596, 417)
        Me.MinimumSize = New System.Drawing.Size(596, 417)
        Me.Name = "yuyuetixingtanchu"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "预约提醒"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents 会员编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会员姓名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 手机号码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务员工 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 预约时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 提醒状态 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务项目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label22 As System.Windows.Forms.Label
End Class
