<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConsumeSearch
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
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.YOUHUI_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KOUCHU_DEALTIME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SHISHOU_CASH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GET_BONUS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SHISHOU_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.KOUCHU_CARD_BALANCE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.YINGSHOU_MONEY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Consume_Search1 = New LORRIDEX.Consume_Search
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.会员编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.消费时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.应收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.实收金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.优惠金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.欠款 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.实收现金金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.扣除卡内金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.扣除消费次数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.获得积分 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支付方式 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.服务单号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.操作员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.qiankuan = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label10 = New System.Windows.Forms.Label
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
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
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.TabItemText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 26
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
        Me.Label4.Text = "当前操作：统计查询>消费记录查询"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.qiankuan)
        Me.PanelEx1.Controls.Add(Me.Label10)
        Me.PanelEx1.Controls.Add(Me.Label9)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.DataGridViewX1)
        Me.PanelEx1.Controls.Add(Me.YOUHUI_MONEY)
        Me.PanelEx1.Controls.Add(Me.KOUCHU_DEALTIME)
        Me.PanelEx1.Controls.Add(Me.SHISHOU_CASH)
        Me.PanelEx1.Controls.Add(Me.GET_BONUS)
        Me.PanelEx1.Controls.Add(Me.SHISHOU_MONEY)
        Me.PanelEx1.Controls.Add(Me.KOUCHU_CARD_BALANCE)
        Me.PanelEx1.Controls.Add(Me.YINGSHOU_MONEY)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Location = New System.Drawing.Point(298, 47)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(701, 513)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 28
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(215, 418)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(245, 12)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "提示：双击其中某项也可查看商品销售明细。"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(22, 406)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(162, 38)
        Me.ButtonX1.TabIndex = 40
        Me.ButtonX1.Text = "查看商品销售明细"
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
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.会员编号, Me.消费时间, Me.应收金额, Me.实收金额, Me.优惠金额, Me.欠款, Me.实收现金金额, Me.扣除卡内金额, Me.扣除消费次数, Me.获得积分, Me.支付方式, Me.服务单号, Me.备注, Me.操作员})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewX1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewX1.MultiSelect = False
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.PaintEnhancedSelection = False
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.RowTemplate.Height = 23
        Me.DataGridViewX1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewX1.Size = New System.Drawing.Size(701, 397)
        Me.DataGridViewX1.TabIndex = 2
        '
        'YOUHUI_MONEY
        '
        '
        '
        '
        Me.YOUHUI_MONEY.Border.Class = "TextBoxBorder"
        Me.YOUHUI_MONEY.Location = New System.Drawing.Point(273, 476)
        Me.YOUHUI_MONEY.Name = "YOUHUI_MONEY"
        Me.YOUHUI_MONEY.ReadOnly = True
        Me.YOUHUI_MONEY.Size = New System.Drawing.Size(75, 21)
        Me.YOUHUI_MONEY.TabIndex = 38
        Me.YOUHUI_MONEY.Text = "0"
        '
        'KOUCHU_DEALTIME
        '
        '
        '
        '
        Me.KOUCHU_DEALTIME.Border.Class = "TextBoxBorder"
        Me.KOUCHU_DEALTIME.Location = New System.Drawing.Point(438, 480)
        Me.KOUCHU_DEALTIME.Name = "KOUCHU_DEALTIME"
        Me.KOUCHU_DEALTIME.ReadOnly = True
        Me.KOUCHU_DEALTIME.Size = New System.Drawing.Size(83, 21)
        Me.KOUCHU_DEALTIME.TabIndex = 38
        Me.KOUCHU_DEALTIME.Text = "0"
        '
        'SHISHOU_CASH
        '
        '
        '
        '
        Me.SHISHOU_CASH.Border.Class = "TextBoxBorder"
        Me.SHISHOU_CASH.Location = New System.Drawing.Point(104, 476)
        Me.SHISHOU_CASH.Name = "SHISHOU_CASH"
        Me.SHISHOU_CASH.ReadOnly = True
        Me.SHISHOU_CASH.Size = New System.Drawing.Size(79, 21)
        Me.SHISHOU_CASH.TabIndex = 38
        Me.SHISHOU_CASH.Text = "0"
        '
        'GET_BONUS
        '
        '
        '
        '
        Me.GET_BONUS.Border.Class = "TextBoxBorder"
        Me.GET_BONUS.Location = New System.Drawing.Point(593, 453)
        Me.GET_BONUS.Name = "GET_BONUS"
        Me.GET_BONUS.ReadOnly = True
        Me.GET_BONUS.Size = New System.Drawing.Size(82, 21)
        Me.GET_BONUS.TabIndex = 39
        Me.GET_BONUS.Text = "0"
        '
        'SHISHOU_MONEY
        '
        '
        '
        '
        Me.SHISHOU_MONEY.Border.Class = "TextBoxBorder"
        Me.SHISHOU_MONEY.Location = New System.Drawing.Point(273, 450)
        Me.SHISHOU_MONEY.Name = "SHISHOU_MONEY"
        Me.SHISHOU_MONEY.ReadOnly = True
        Me.SHISHOU_MONEY.Size = New System.Drawing.Size(75, 21)
        Me.SHISHOU_MONEY.TabIndex = 39
        Me.SHISHOU_MONEY.Text = "0"
        '
        'KOUCHU_CARD_BALANCE
        '
        '
        '
        '
        Me.KOUCHU_CARD_BALANCE.Border.Class = "TextBoxBorder"
        Me.KOUCHU_CARD_BALANCE.Location = New System.Drawing.Point(438, 454)
        Me.KOUCHU_CARD_BALANCE.Name = "KOUCHU_CARD_BALANCE"
        Me.KOUCHU_CARD_BALANCE.ReadOnly = True
        Me.KOUCHU_CARD_BALANCE.Size = New System.Drawing.Size(83, 21)
        Me.KOUCHU_CARD_BALANCE.TabIndex = 39
        Me.KOUCHU_CARD_BALANCE.Text = "0"
        '
        'YINGSHOU_MONEY
        '
        '
        '
        '
        Me.YINGSHOU_MONEY.Border.Class = "TextBoxBorder"
        Me.YINGSHOU_MONEY.Location = New System.Drawing.Point(104, 450)
        Me.YINGSHOU_MONEY.Name = "YINGSHOU_MONEY"
        Me.YINGSHOU_MONEY.ReadOnly = True
        Me.YINGSHOU_MONEY.Size = New System.Drawing.Size(79, 21)
        Me.YINGSHOU_MONEY.TabIndex = 39
        Me.YINGSHOU_MONEY.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(354, 482)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 12)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "扣除消费次数："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(189, 478)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "累计优惠金额："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(528, 458)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "累计积分："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 478)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 12)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "累计实收现金："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(354, 458)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 12)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "扣除卡内金额："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(189, 454)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "累计应收金额："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 454)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 12)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "累计消费金额："
        '
        'Consume_Search1
        '
        Me.Consume_Search1.Location = New System.Drawing.Point(16, 46)
        Me.Consume_Search1.Name = "Consume_Search1"
        Me.Consume_Search1.Size = New System.Drawing.Size(276, 514)
        Me.Consume_Search1.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.HeaderText = "流水号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 120
        '
        '会员编号
        '
        Me.会员编号.HeaderText = "会员编号"
        Me.会员编号.Name = "会员编号"
        Me.会员编号.ReadOnly = True
        '
        '消费时间
        '
        Me.消费时间.HeaderText = "消费时间"
        Me.消费时间.Name = "消费时间"
        Me.消费时间.ReadOnly = True
        Me.消费时间.Width = 120
        '
        '应收金额
        '
        Me.应收金额.HeaderText = "应收金额"
        Me.应收金额.Name = "应收金额"
        Me.应收金额.ReadOnly = True
        Me.应收金额.Width = 80
        '
        '实收金额
        '
        Me.实收金额.HeaderText = "实收金额"
        Me.实收金额.Name = "实收金额"
        Me.实收金额.ReadOnly = True
        Me.实收金额.Width = 80
        '
        '优惠金额
        '
        Me.优惠金额.HeaderText = "优惠金额"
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
        '实收现金金额
        '
        Me.实收现金金额.HeaderText = "实收现金金额"
        Me.实收现金金额.Name = "实收现金金额"
        Me.实收现金金额.ReadOnly = True
        Me.实收现金金额.Width = 110
        '
        '扣除卡内金额
        '
        Me.扣除卡内金额.HeaderText = "扣除卡内金额"
        Me.扣除卡内金额.Name = "扣除卡内金额"
        Me.扣除卡内金额.ReadOnly = True
        Me.扣除卡内金额.Width = 110
        '
        '扣除消费次数
        '
        Me.扣除消费次数.HeaderText = "扣除消费次数"
        Me.扣除消费次数.Name = "扣除消费次数"
        Me.扣除消费次数.ReadOnly = True
        Me.扣除消费次数.Width = 110
        '
        '获得积分
        '
        Me.获得积分.HeaderText = "获得积分"
        Me.获得积分.Name = "获得积分"
        Me.获得积分.ReadOnly = True
        Me.获得积分.Width = 80
        '
        '支付方式
        '
        Me.支付方式.HeaderText = "支付方式"
        Me.支付方式.Name = "支付方式"
        Me.支付方式.ReadOnly = True
        '
        '服务单号
        '
        Me.服务单号.HeaderText = "服务单号"
        Me.服务单号.Name = "服务单号"
        Me.服务单号.ReadOnly = True
        '
        '备注
        '
        Me.备注.HeaderText = "备注"
        Me.备注.Name = "备注"
        Me.备注.ReadOnly = True
        Me.备注.Width = 150
        '
        '操作员
        '
        Me.操作员.HeaderText = "操作员"
        Me.操作员.Name = "操作员"
        Me.操作员.ReadOnly = True
        Me.操作员.Width = 80
        '
        'qiankuan
        '
        '
        '
        '
        Me.qiankuan.Border.Class = "TextBoxBorder"
        Me.qiankuan.Location = New System.Drawing.Point(593, 479)
        Me.qiankuan.Name = "qiankuan"
        Me.qiankuan.ReadOnly = True
        Me.qiankuan.Size = New System.Drawing.Size(82, 21)
        Me.qiankuan.TabIndex = 43
        Me.qiankuan.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(528, 483)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "累计欠款："
        '
        'ConsumeSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Consume_Search1)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "ConsumeSearch"
        Me.Size = New System.Drawing.Size(1020, 600)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Consume_Search1 As LORRIDEX.Consume_Search
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents YOUHUI_MONEY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents KOUCHU_DEALTIME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SHISHOU_CASH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GET_BONUS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SHISHOU_MONEY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents KOUCHU_CARD_BALANCE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents YINGSHOU_MONEY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents qiankuan As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会员编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 消费时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 应收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 实收金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 优惠金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 欠款 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 实收现金金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 扣除卡内金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 扣除消费次数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 获得积分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支付方式 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 服务单号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
