<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddFundsSearch
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.SHISHOU_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.BONUS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.CHARGE_NUM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LSHISHOU_MONEY = New System.Windows.Forms.Label
        Me.LBONUS = New System.Windows.Forms.Label
        Me.LLEAVING_DEAL_TIMES = New System.Windows.Forms.Label
        Me.LCHARGE_NUM = New System.Windows.Forms.Label
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.会员编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.消费时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.应收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.实收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.优惠金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.欠款 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支付欠款 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.操作员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.zhifu_2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.qiankuan_2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Consume_Search1 = New LORRIDEX.Consume_Search
        Me.LEAVING_DEAL_TIMES = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx6.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx6
        '
        Me.PanelEx6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.Controls.Add(Me.Label4)
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1020, 30)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(28, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(240, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "当前操作：统计查询>充值记录查询"
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.AllowUserToOrderColumns = True
        Me.DataGridViewX1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridViewX1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewX1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.会员编号, Me.消费时间, Me.应收金额, Me.实收金额, Me.优惠金额, Me.欠款, Me.支付欠款, Me.操作员})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(296, 45)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(707, 460)
        Me.DataGridViewX1.TabIndex = 2
        '
        'SHISHOU_MONEY
        '
        Me.SHISHOU_MONEY.Border.Class = "TextBoxBorder"
        Me.SHISHOU_MONEY.Location = New System.Drawing.Point(898, 514)
        Me.SHISHOU_MONEY.Name = "SHISHOU_MONEY"
        Me.SHISHOU_MONEY.ReadOnly = True
        Me.SHISHOU_MONEY.Size = New System.Drawing.Size(88, 21)
        Me.SHISHOU_MONEY.TabIndex = 46
        Me.SHISHOU_MONEY.Text = "0"
        '
        'BONUS
        '
        Me.BONUS.Border.Class = "TextBoxBorder"
        Me.BONUS.Location = New System.Drawing.Point(709, 514)
        Me.BONUS.Name = "BONUS"
        Me.BONUS.ReadOnly = True
        Me.BONUS.Size = New System.Drawing.Size(83, 21)
        Me.BONUS.TabIndex = 48
        Me.BONUS.Text = "0"
        '
        'CHARGE_NUM
        '
        Me.CHARGE_NUM.Border.Class = "TextBoxBorder"
        Me.CHARGE_NUM.Location = New System.Drawing.Point(375, 514)
        Me.CHARGE_NUM.Name = "CHARGE_NUM"
        Me.CHARGE_NUM.ReadOnly = True
        Me.CHARGE_NUM.Size = New System.Drawing.Size(72, 21)
        Me.CHARGE_NUM.TabIndex = 49
        Me.CHARGE_NUM.Text = "0"
        '
        'LSHISHOU_MONEY
        '
        Me.LSHISHOU_MONEY.AutoSize = True
        Me.LSHISHOU_MONEY.Location = New System.Drawing.Point(814, 518)
        Me.LSHISHOU_MONEY.Name = "LSHISHOU_MONEY"
        Me.LSHISHOU_MONEY.Size = New System.Drawing.Size(89, 12)
        Me.LSHISHOU_MONEY.TabIndex = 43
        Me.LSHISHOU_MONEY.Text = "累计实收金额："
        '
        'LBONUS
        '
        Me.LBONUS.AutoSize = True
        Me.LBONUS.Location = New System.Drawing.Point(645, 518)
        Me.LBONUS.Name = "LBONUS"
        Me.LBONUS.Size = New System.Drawing.Size(65, 12)
        Me.LBONUS.TabIndex = 42
        Me.LBONUS.Text = "累计积分："
        '
        'LLEAVING_DEAL_TIMES
        '
        Me.LLEAVING_DEAL_TIMES.AutoSize = True
        Me.LLEAVING_DEAL_TIMES.Location = New System.Drawing.Point(485, 518)
        Me.LLEAVING_DEAL_TIMES.Name = "LLEAVING_DEAL_TIMES"
        Me.LLEAVING_DEAL_TIMES.Size = New System.Drawing.Size(65, 12)
        Me.LLEAVING_DEAL_TIMES.TabIndex = 44
        Me.LLEAVING_DEAL_TIMES.Text = "累计次数："
        '
        'LCHARGE_NUM
        '
        Me.LCHARGE_NUM.AutoSize = True
        Me.LCHARGE_NUM.Location = New System.Drawing.Point(310, 518)
        Me.LCHARGE_NUM.Name = "LCHARGE_NUM"
        Me.LCHARGE_NUM.Size = New System.Drawing.Size(65, 12)
        Me.LCHARGE_NUM.TabIndex = 45
        Me.LCHARGE_NUM.Text = "累计金额："
        '
        'Column1
        '
        Me.Column1.HeaderText = "充值单号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 120
        '
        '会员编号
        '
        Me.会员编号.HeaderText = "充值日期"
        Me.会员编号.Name = "会员编号"
        Me.会员编号.ReadOnly = True
        Me.会员编号.Width = 130
        '
        '消费时间
        '
        Me.消费时间.HeaderText = "充金额"
        Me.消费时间.Name = "消费时间"
        Me.消费时间.ReadOnly = True
        Me.消费时间.Width = 80
        '
        '应收金额
        '
        Me.应收金额.HeaderText = "充积分"
        Me.应收金额.Name = "应收金额"
        Me.应收金额.ReadOnly = True
        Me.应收金额.Width = 80
        '
        '实收金额
        '
        Me.实收金额.HeaderText = "充次数"
        Me.实收金额.Name = "实收金额"
        Me.实收金额.ReadOnly = True
        Me.实收金额.Width = 80
        '
        '优惠金额
        '
        Me.优惠金额.HeaderText = "实收金额"
        Me.优惠金额.Name = "优惠金额"
        Me.优惠金额.ReadOnly = True
        Me.优惠金额.Width = 80
        '
        '欠款
        '
        Me.欠款.HeaderText = "欠款"
        Me.欠款.Name = "欠款"
        Me.欠款.ReadOnly = True
        Me.欠款.Width = 80
        '
        '支付欠款
        '
        Me.支付欠款.HeaderText = "支付欠款"
        Me.支付欠款.Name = "支付欠款"
        Me.支付欠款.ReadOnly = True
        Me.支付欠款.Width = 80
        '
        '操作员
        '
        Me.操作员.HeaderText = "操作员"
        Me.操作员.Name = "操作员"
        Me.操作员.ReadOnly = True
        Me.操作员.Width = 160
        '
        'zhifu_2
        '
        Me.zhifu_2.Border.Class = "TextBoxBorder"
        Me.zhifu_2.Location = New System.Drawing.Point(548, 538)
        Me.zhifu_2.Name = "zhifu_2"
        Me.zhifu_2.ReadOnly = True
        Me.zhifu_2.Size = New System.Drawing.Size(83, 21)
        Me.zhifu_2.TabIndex = 52
        Me.zhifu_2.Text = "0"
        '
        'qiankuan_2
        '
        Me.qiankuan_2.Border.Class = "TextBoxBorder"
        Me.qiankuan_2.Location = New System.Drawing.Point(375, 538)
        Me.qiankuan_2.Name = "qiankuan_2"
        Me.qiankuan_2.ReadOnly = True
        Me.qiankuan_2.Size = New System.Drawing.Size(72, 21)
        Me.qiankuan_2.TabIndex = 53
        Me.qiankuan_2.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(461, 542)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "支付欠款金额："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(298, 542)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "欠款总金额："
        '
        'Consume_Search1
        '
        Me.Consume_Search1.Location = New System.Drawing.Point(14, 45)
        Me.Consume_Search1.Name = "Consume_Search1"
        Me.Consume_Search1.Size = New System.Drawing.Size(276, 514)
        Me.Consume_Search1.TabIndex = 1
        '
        'LEAVING_DEAL_TIMES
        '
        Me.LEAVING_DEAL_TIMES.Border.Class = "TextBoxBorder"
        Me.LEAVING_DEAL_TIMES.Location = New System.Drawing.Point(548, 511)
        Me.LEAVING_DEAL_TIMES.Name = "LEAVING_DEAL_TIMES"
        Me.LEAVING_DEAL_TIMES.ReadOnly = True
        Me.LEAVING_DEAL_TIMES.Size = New System.Drawing.Size(83, 21)
        Me.LEAVING_DEAL_TIMES.TabIndex = 48
        Me.LEAVING_DEAL_TIMES.Text = "0"
        '
        'AddFundsSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.zhifu_2)
        Me.Controls.Add(Me.qiankuan_2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SHISHOU_MONEY)
        Me.Controls.Add(Me.LEAVING_DEAL_TIMES)
        Me.Controls.Add(Me.BONUS)
        Me.Controls.Add(Me.CHARGE_NUM)
        Me.Controls.Add(Me.LSHISHOU_MONEY)
        Me.Controls.Add(Me.LBONUS)
        Me.Controls.Add(Me.LLEAVING_DEAL_TIMES)
        Me.Controls.Add(Me.LCHARGE_NUM)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Controls.Add(Me.Consume_Search1)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "AddFundsSearch"
        Me.Size = New System.Drawing.Size(1020, 600)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Consume_Search1 As LORRIDEX.Consume_Search
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents SHISHOU_MONEY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BONUS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CHARGE_NUM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LSHISHOU_MONEY As System.Windows.Forms.Label
    Friend WithEvents LBONUS As System.Windows.Forms.Label
    Friend WithEvents LLEAVING_DEAL_TIMES As System.Windows.Forms.Label
    Friend WithEvents LCHARGE_NUM As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会员编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 消费时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 应收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 实收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 优惠金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 欠款 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支付欠款 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents zhifu_2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents qiankuan_2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LEAVING_DEAL_TIMES As DevComponents.DotNetBar.Controls.TextBoxX

End Class
