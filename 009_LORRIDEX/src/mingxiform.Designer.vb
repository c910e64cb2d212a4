<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mingxiform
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
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.消费时间 = New System.Windows.Forms.ColumnHeader
        Me.商品编号 = New System.Windows.Forms.ColumnHeader
        Me.商品名称 = New System.Windows.Forms.ColumnHeader
        Me.商品分类 = New System.Windows.Forms.ColumnHeader
        Me.商品单价 = New System.Windows.Forms.ColumnHeader
        Me.购买数量 = New System.Windows.Forms.ColumnHeader
        Me.应收金额 = New System.Windows.Forms.ColumnHeader
        Me.折扣率 = New System.Windows.Forms.ColumnHeader
        Me.折后单价 = New System.Windows.Forms.ColumnHeader
        Me.合计金额 = New System.Windows.Forms.ColumnHeader
        Me.获得积分 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(246, 327)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(167, 35)
        Me.ButtonX1.TabIndex = 1
        Me.ButtonX1.Text = "关闭"
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.消费时间, Me.商品编号, Me.商品名称, Me.商品分类, Me.商品单价, Me.购买数量, Me.应收金额, Me.折扣率, Me.折后单价, Me.合计金额, Me.获得积分})
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(10, 11)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(662, 299)
        Me.ListViewEx1.TabIndex = 2
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        '消费时间
        '
        Me.消费时间.Text = "消费时间"
        Me.消费时间.Width = 120
        '
        '商品编号
        '
        Me.商品编号.Text = "商品编号"
        Me.商品编号.Width = 80
        '
        '商品名称
        '
        Me.商品名称.Text = "商品名称"
        Me.商品名称.Width = 100
        '
        '商品分类
        '
        Me.商品分类.Text = "商品分类"
        Me.商品分类.Width = 100
        '
        '商品单价
        '
        Me.商品单价.Text = "商品单价"
        Me.商品单价.Width = 80
        '
        '购买数量
        '
        Me.购买数量.Text = "购买数量"
        Me.购买数量.Width = 70
        '
        '应收金额
        '
        Me.应收金额.Text = "应收金额"
        Me.应收金额.Width = 80
        '
        '折扣率
        '
        Me.折扣率.Text = "折扣率"
        '
        '折后单价
        '
        Me.折后单价.Text = "折后单价"
        Me.折后单价.Width = 80
        '
        '合计金额
        '
        Me.合计金额.Text = "合计金额"
        Me.合计金额.Width = 100
        '
        '获得积分
        '
        Me.获得积分.Text = "获得积分"
        Me.获得积分.Width = 80
        '
        'mingxiform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 374)
        Me.Controls.Add(Me.ListViewEx1)
        Me.Controls.Add(Me.ButtonX1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(700, 412)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 412)
        Me.Name = "mingxiform"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "会员消费明细"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents 消费时间 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 商品编号 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 商品名称 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 商品分类 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 商品单价 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 购买数量 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 应收金额 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 折扣率 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 折后单价 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 合计金额 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 获得积分 As System.Windows.Forms.ColumnHeader
End Class
