<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FinancialManagement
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
        Me.chongzhitongji_2 = New System.Windows.Forms.Label()
        Me.chongzhitongji_1 = New System.Windows.Forms.PictureBox()
        Me.xiaofenchaxun_2 = New System.Windows.Forms.Label()
        Me.xiaofenchaxun_1 = New System.Windows.Forms.PictureBox()
        Me.tichengmingxi_2 = New System.Windows.Forms.Label()
        Me.tichengmingxi_1 = New System.Windows.Forms.PictureBox()
        Me.chongzhiticheng_2 = New System.Windows.Forms.Label()
        Me.chongzhiticheng_1 = New System.Windows.Forms.PictureBox()
        Me.tichengyeji_2 = New System.Windows.Forms.Label()
        Me.tichengyeji_1 = New System.Windows.Forms.PictureBox()
        Me.rukumingxi_2 = New System.Windows.Forms.Label()
        Me.rukumingxi_1 = New System.Windows.Forms.PictureBox()
        Me.lirunfenxi_2 = New System.Windows.Forms.Label()
        Me.lirunfenxi_1 = New System.Windows.Forms.PictureBox()
        Me.shangpingtongji_2 = New System.Windows.Forms.Label()
        Me.shangpingtongji_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.dangantongji_2 = New System.Windows.Forms.Label()
        Me.dangantongji_1 = New System.Windows.Forms.PictureBox()
        Me.daodianlu_2 = New System.Windows.Forms.Label()
        Me.daodianlu_1 = New System.Windows.Forms.PictureBox()
        Me.jifendunhuan_2 = New System.Windows.Forms.Label()
        Me.jifendunhuan_1 = New System.Windows.Forms.PictureBox()
        CType(Me.chongzhitongji_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xiaofenchaxun_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tichengmingxi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chongzhiticheng_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tichengyeji_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rukumingxi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lirunfenxi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shangpingtongji_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dangantongji_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.daodianlu_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.jifendunhuan_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chongzhitongji_2
        '
        Me.chongzhitongji_2.AutoSize = True
        Me.chongzhitongji_2.BackColor = System.Drawing.Color.Transparent
        Me.chongzhitongji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chongzhitongji_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chongzhitongji_2.Location = New System.Drawing.Point(310, 461)
        Me.chongzhitongji_2.Name = "chongzhitongji_2"
        Me.chongzhitongji_2.Size = New System.Drawing.Size(110, 16)
        Me.chongzhitongji_2.TabIndex = 62
        Me.chongzhitongji_2.Text = "会员充值统计"
        '
        'chongzhitongji_1
        '
        Me.chongzhitongji_1.BackColor = System.Drawing.Color.Transparent
        Me.chongzhitongji_1.BackgroundImage = My.Resources.Resources.会员充值统计1
        Me.chongzhitongji_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.chongzhitongji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chongzhitongji_1.Location = New System.Drawing.Point(323, 396)
        Me.chongzhitongji_1.Name = "chongzhitongji_1"
        Me.chongzhitongji_1.Size = New System.Drawing.Size(77, 62)
        Me.chongzhitongji_1.TabIndex = 61
        Me.chongzhitongji_1.TabStop = False
        '
        'xiaofenchaxun_2
        '
        Me.xiaofenchaxun_2.AutoSize = True
        Me.xiaofenchaxun_2.BackColor = System.Drawing.Color.Transparent
        Me.xiaofenchaxun_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.xiaofenchaxun_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.xiaofenchaxun_2.Location = New System.Drawing.Point(406, 537)
        Me.xiaofenchaxun_2.Name = "xiaofenchaxun_2"
        Me.xiaofenchaxun_2.Size = New System.Drawing.Size(110, 16)
        Me.xiaofenchaxun_2.TabIndex = 60
        Me.xiaofenchaxun_2.Text = "会员消费查询"
        '
        'xiaofenchaxun_1
        '
        Me.xiaofenchaxun_1.BackColor = System.Drawing.Color.Transparent
        Me.xiaofenchaxun_1.BackgroundImage = My.Resources.Resources.会员消费查询1
        Me.xiaofenchaxun_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xiaofenchaxun_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.xiaofenchaxun_1.Location = New System.Drawing.Point(429, 466)
        Me.xiaofenchaxun_1.Name = "xiaofenchaxun_1"
        Me.xiaofenchaxun_1.Size = New System.Drawing.Size(75, 68)
        Me.xiaofenchaxun_1.TabIndex = 59
        Me.xiaofenchaxun_1.TabStop = False
        '
        'tichengmingxi_2
        '
        Me.tichengmingxi_2.AutoSize = True
        Me.tichengmingxi_2.BackColor = System.Drawing.Color.Transparent
        Me.tichengmingxi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tichengmingxi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tichengmingxi_2.Location = New System.Drawing.Point(662, 510)
        Me.tichengmingxi_2.Name = "tichengmingxi_2"
        Me.tichengmingxi_2.Size = New System.Drawing.Size(110, 16)
        Me.tichengmingxi_2.TabIndex = 58
        Me.tichengmingxi_2.Text = "服务提成明细"
        '
        'tichengmingxi_1
        '
        Me.tichengmingxi_1.BackColor = System.Drawing.Color.Transparent
        Me.tichengmingxi_1.BackgroundImage = My.Resources.Resources.服务提成明细
        Me.tichengmingxi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tichengmingxi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tichengmingxi_1.Location = New System.Drawing.Point(677, 438)
        Me.tichengmingxi_1.Name = "tichengmingxi_1"
        Me.tichengmingxi_1.Size = New System.Drawing.Size(78, 70)
        Me.tichengmingxi_1.TabIndex = 57
        Me.tichengmingxi_1.TabStop = False
        '
        'chongzhiticheng_2
        '
        Me.chongzhiticheng_2.AutoSize = True
        Me.chongzhiticheng_2.BackColor = System.Drawing.Color.Transparent
        Me.chongzhiticheng_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chongzhiticheng_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chongzhiticheng_2.Location = New System.Drawing.Point(532, 543)
        Me.chongzhiticheng_2.Name = "chongzhiticheng_2"
        Me.chongzhiticheng_2.Size = New System.Drawing.Size(110, 16)
        Me.chongzhiticheng_2.TabIndex = 56
        Me.chongzhiticheng_2.Text = "充值提成明细"
        '
        'chongzhiticheng_1
        '
        Me.chongzhiticheng_1.BackColor = System.Drawing.Color.Transparent
        Me.chongzhiticheng_1.BackgroundImage = My.Resources.Resources.充值提成明细
        Me.chongzhiticheng_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.chongzhiticheng_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chongzhiticheng_1.Location = New System.Drawing.Point(548, 476)
        Me.chongzhiticheng_1.Name = "chongzhiticheng_1"
        Me.chongzhiticheng_1.Size = New System.Drawing.Size(81, 74)
        Me.chongzhiticheng_1.TabIndex = 55
        Me.chongzhiticheng_1.TabStop = False
        '
        'tichengyeji_2
        '
        Me.tichengyeji_2.AutoSize = True
        Me.tichengyeji_2.BackColor = System.Drawing.Color.Transparent
        Me.tichengyeji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tichengyeji_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tichengyeji_2.Location = New System.Drawing.Point(734, 396)
        Me.tichengyeji_2.Name = "tichengyeji_2"
        Me.tichengyeji_2.Size = New System.Drawing.Size(110, 16)
        Me.tichengyeji_2.TabIndex = 54
        Me.tichengyeji_2.Text = "员工提成业绩"
        '
        'tichengyeji_1
        '
        Me.tichengyeji_1.BackColor = System.Drawing.Color.Transparent
        Me.tichengyeji_1.BackgroundImage = My.Resources.Resources.员工提成业绩
        Me.tichengyeji_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tichengyeji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tichengyeji_1.Location = New System.Drawing.Point(753, 328)
        Me.tichengyeji_1.Name = "tichengyeji_1"
        Me.tichengyeji_1.Size = New System.Drawing.Size(77, 65)
        Me.tichengyeji_1.TabIndex = 53
        Me.tichengyeji_1.TabStop = False
        '
        'rukumingxi_2
        '
        Me.rukumingxi_2.AutoSize = True
        Me.rukumingxi_2.BackColor = System.Drawing.Color.Transparent
        Me.rukumingxi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rukumingxi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rukumingxi_2.Location = New System.Drawing.Point(735, 270)
        Me.rukumingxi_2.Name = "rukumingxi_2"
        Me.rukumingxi_2.Size = New System.Drawing.Size(110, 16)
        Me.rukumingxi_2.TabIndex = 52
        Me.rukumingxi_2.Text = "产品入库明细"
        '
        'rukumingxi_1
        '
        Me.rukumingxi_1.BackColor = System.Drawing.Color.Transparent
        Me.rukumingxi_1.BackgroundImage = My.Resources.Resources.产品入库明细
        Me.rukumingxi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rukumingxi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rukumingxi_1.Location = New System.Drawing.Point(748, 187)
        Me.rukumingxi_1.Name = "rukumingxi_1"
        Me.rukumingxi_1.Size = New System.Drawing.Size(84, 80)
        Me.rukumingxi_1.TabIndex = 51
        Me.rukumingxi_1.TabStop = False
        '
        'lirunfenxi_2
        '
        Me.lirunfenxi_2.AutoSize = True
        Me.lirunfenxi_2.BackColor = System.Drawing.Color.Transparent
        Me.lirunfenxi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lirunfenxi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lirunfenxi_2.Location = New System.Drawing.Point(647, 135)
        Me.lirunfenxi_2.Name = "lirunfenxi_2"
        Me.lirunfenxi_2.Size = New System.Drawing.Size(110, 16)
        Me.lirunfenxi_2.TabIndex = 50
        Me.lirunfenxi_2.Text = "商品利润分析"
        '
        'lirunfenxi_1
        '
        Me.lirunfenxi_1.BackColor = System.Drawing.Color.Transparent
        Me.lirunfenxi_1.BackgroundImage = My.Resources.Resources.商品利润分析
        Me.lirunfenxi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lirunfenxi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lirunfenxi_1.Location = New System.Drawing.Point(664, 58)
        Me.lirunfenxi_1.Name = "lirunfenxi_1"
        Me.lirunfenxi_1.Size = New System.Drawing.Size(72, 80)
        Me.lirunfenxi_1.TabIndex = 49
        Me.lirunfenxi_1.TabStop = False
        '
        'shangpingtongji_2
        '
        Me.shangpingtongji_2.AutoSize = True
        Me.shangpingtongji_2.BackColor = System.Drawing.Color.Transparent
        Me.shangpingtongji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shangpingtongji_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.shangpingtongji_2.Location = New System.Drawing.Point(541, 105)
        Me.shangpingtongji_2.Name = "shangpingtongji_2"
        Me.shangpingtongji_2.Size = New System.Drawing.Size(76, 16)
        Me.shangpingtongji_2.TabIndex = 48
        Me.shangpingtongji_2.Text = "商品统计"
        '
        'shangpingtongji_1
        '
        Me.shangpingtongji_1.BackColor = System.Drawing.Color.Transparent
        Me.shangpingtongji_1.BackgroundImage = My.Resources.Resources.商品统计
        Me.shangpingtongji_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.shangpingtongji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shangpingtongji_1.Location = New System.Drawing.Point(534, 35)
        Me.shangpingtongji_1.Name = "shangpingtongji_1"
        Me.shangpingtongji_1.Size = New System.Drawing.Size(86, 70)
        Me.shangpingtongji_1.TabIndex = 47
        Me.shangpingtongji_1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.财管
        Me.PictureBox2.Location = New System.Drawing.Point(439, 176)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(245, 251)
        Me.PictureBox2.TabIndex = 46
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 650)
        Me.PictureBox1.TabIndex = 63
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'dangantongji_2
        '
        Me.dangantongji_2.AutoSize = True
        Me.dangantongji_2.BackColor = System.Drawing.Color.Transparent
        Me.dangantongji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dangantongji_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.dangantongji_2.Location = New System.Drawing.Point(286, 343)
        Me.dangantongji_2.Name = "dangantongji_2"
        Me.dangantongji_2.Size = New System.Drawing.Size(110, 16)
        Me.dangantongji_2.TabIndex = 66
        Me.dangantongji_2.Text = "会员档案统计"
        '
        'dangantongji_1
        '
        Me.dangantongji_1.BackColor = System.Drawing.Color.Transparent
        Me.dangantongji_1.BackgroundImage = My.Resources.Resources.会员情况统计80x50
        Me.dangantongji_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.dangantongji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dangantongji_1.Location = New System.Drawing.Point(300, 285)
        Me.dangantongji_1.Name = "dangantongji_1"
        Me.dangantongji_1.Size = New System.Drawing.Size(73, 54)
        Me.dangantongji_1.TabIndex = 65
        Me.dangantongji_1.TabStop = False
        '
        'daodianlu_2
        '
        Me.daodianlu_2.AutoSize = True
        Me.daodianlu_2.BackColor = System.Drawing.Color.Transparent
        Me.daodianlu_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.daodianlu_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.daodianlu_2.Location = New System.Drawing.Point(306, 230)
        Me.daodianlu_2.Name = "daodianlu_2"
        Me.daodianlu_2.Size = New System.Drawing.Size(93, 16)
        Me.daodianlu_2.TabIndex = 68
        Me.daodianlu_2.Text = "会员到店率"
        '
        'daodianlu_1
        '
        Me.daodianlu_1.BackColor = System.Drawing.Color.Transparent
        Me.daodianlu_1.BackgroundImage = My.Resources.Resources.会员到店率1
        Me.daodianlu_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.daodianlu_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.daodianlu_1.Location = New System.Drawing.Point(309, 171)
        Me.daodianlu_1.Name = "daodianlu_1"
        Me.daodianlu_1.Size = New System.Drawing.Size(92, 56)
        Me.daodianlu_1.TabIndex = 67
        Me.daodianlu_1.TabStop = False
        '
        'jifendunhuan_2
        '
        Me.jifendunhuan_2.AutoSize = True
        Me.jifendunhuan_2.BackColor = System.Drawing.Color.Transparent
        Me.jifendunhuan_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jifendunhuan_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.jifendunhuan_2.Location = New System.Drawing.Point(391, 132)
        Me.jifendunhuan_2.Name = "jifendunhuan_2"
        Me.jifendunhuan_2.Size = New System.Drawing.Size(110, 16)
        Me.jifendunhuan_2.TabIndex = 70
        Me.jifendunhuan_2.Text = "积分兑换查询"
        '
        'jifendunhuan_1
        '
        Me.jifendunhuan_1.BackColor = System.Drawing.Color.Transparent
        Me.jifendunhuan_1.BackgroundImage = My.Resources.Resources.积分兑换查询1
        Me.jifendunhuan_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.jifendunhuan_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jifendunhuan_1.Location = New System.Drawing.Point(400, 58)
        Me.jifendunhuan_1.Name = "jifendunhuan_1"
        Me.jifendunhuan_1.Size = New System.Drawing.Size(90, 71)
        Me.jifendunhuan_1.TabIndex = 69
        Me.jifendunhuan_1.TabStop = False
        '
        'FinancialManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImage = My.Resources.Resources.软件背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.jifendunhuan_2)
        Me.Controls.Add(Me.jifendunhuan_1)
        Me.Controls.Add(Me.daodianlu_2)
        Me.Controls.Add(Me.daodianlu_1)
        Me.Controls.Add(Me.dangantongji_2)
        Me.Controls.Add(Me.dangantongji_1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.chongzhitongji_2)
        Me.Controls.Add(Me.chongzhitongji_1)
        Me.Controls.Add(Me.xiaofenchaxun_2)
        Me.Controls.Add(Me.xiaofenchaxun_1)
        Me.Controls.Add(Me.tichengmingxi_2)
        Me.Controls.Add(Me.tichengmingxi_1)
        Me.Controls.Add(Me.chongzhiticheng_2)
        Me.Controls.Add(Me.chongzhiticheng_1)
        Me.Controls.Add(Me.tichengyeji_2)
        Me.Controls.Add(Me.tichengyeji_1)
        Me.Controls.Add(Me.rukumingxi_2)
        Me.Controls.Add(Me.rukumingxi_1)
        Me.Controls.Add(Me.lirunfenxi_2)
        Me.Controls.Add(Me.lirunfenxi_1)
        Me.Controls.Add(Me.shangpingtongji_2)
        Me.Controls.Add(Me.shangpingtongji_1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Name = "FinancialManagement"
        Me.Size = New System.Drawing.Size(1020, 650)
        CType(Me.chongzhitongji_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xiaofenchaxun_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tichengmingxi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chongzhiticheng_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tichengyeji_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rukumingxi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lirunfenxi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shangpingtongji_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dangantongji_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.daodianlu_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.jifendunhuan_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chongzhitongji_2 As System.Windows.Forms.Label
    Friend WithEvents chongzhitongji_1 As System.Windows.Forms.PictureBox
    Friend WithEvents xiaofenchaxun_2 As System.Windows.Forms.Label
    Friend WithEvents xiaofenchaxun_1 As System.Windows.Forms.PictureBox
    Friend WithEvents tichengmingxi_2 As System.Windows.Forms.Label
    Friend WithEvents tichengmingxi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents chongzhiticheng_2 As System.Windows.Forms.Label
    Friend WithEvents chongzhiticheng_1 As System.Windows.Forms.PictureBox
    Friend WithEvents tichengyeji_2 As System.Windows.Forms.Label
    Friend WithEvents tichengyeji_1 As System.Windows.Forms.PictureBox
    Friend WithEvents rukumingxi_2 As System.Windows.Forms.Label
    Friend WithEvents rukumingxi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents lirunfenxi_2 As System.Windows.Forms.Label
    Friend WithEvents lirunfenxi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents shangpingtongji_2 As System.Windows.Forms.Label
    Friend WithEvents shangpingtongji_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents dangantongji_2 As System.Windows.Forms.Label
    Friend WithEvents dangantongji_1 As System.Windows.Forms.PictureBox
    Friend WithEvents daodianlu_2 As System.Windows.Forms.Label
    Friend WithEvents daodianlu_1 As System.Windows.Forms.PictureBox
    Friend WithEvents jifendunhuan_2 As System.Windows.Forms.Label
    Friend WithEvents jifendunhuan_1 As System.Windows.Forms.PictureBox

End Class
