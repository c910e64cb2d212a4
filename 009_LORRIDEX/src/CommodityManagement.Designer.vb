<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommodityManagement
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
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LiRunFenXi_2 = New System.Windows.Forms.Label
        Me.LiRunFenXi_1 = New System.Windows.Forms.PictureBox
        Me.XiaoShouHuiZong_2 = New System.Windows.Forms.Label
        Me.XiaoShouHuiZong_1 = New System.Windows.Forms.PictureBox
        Me.RuKuMingXi_1_2 = New System.Windows.Forms.Label
        Me.RuKuMingXi_1 = New System.Windows.Forms.PictureBox
        Me.shangpingtongji_2 = New System.Windows.Forms.Label
        Me.shangpingtongji_1 = New System.Windows.Forms.PictureBox
        Me.shangpingruku_1_2 = New System.Windows.Forms.Label
        Me.shangpingruku_1 = New System.Windows.Forms.PictureBox
        Me.Shangpingshezhi_2 = New System.Windows.Forms.Label
        Me.Shangpingshezhi_1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LiRunFenXi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XiaoShouHuiZong_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RuKuMingXi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shangpingtongji_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shangpingruku_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shangpingshezhi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = Global.LORRIDEX.My.Resources.Resources.商品
        Me.PictureBox2.Location = New System.Drawing.Point(444, 172)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(245, 251)
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 650)
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'LiRunFenXi_2
        '
        Me.LiRunFenXi_2.AutoSize = True
        Me.LiRunFenXi_2.BackColor = System.Drawing.Color.Transparent
        Me.LiRunFenXi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiRunFenXi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LiRunFenXi_2.Location = New System.Drawing.Point(316, 459)
        Me.LiRunFenXi_2.Name = "LiRunFenXi_2"
        Me.LiRunFenXi_2.Size = New System.Drawing.Size(110, 16)
        Me.LiRunFenXi_2.TabIndex = 57
        Me.LiRunFenXi_2.Text = "商品利润分析"
        '
        'LiRunFenXi_1
        '
        Me.LiRunFenXi_1.BackColor = System.Drawing.Color.Transparent
        Me.LiRunFenXi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.LiRunFenXi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiRunFenXi_1.Image = Global.LORRIDEX.My.Resources.Resources.商品利润分析
        Me.LiRunFenXi_1.Location = New System.Drawing.Point(310, 356)
        Me.LiRunFenXi_1.Name = "LiRunFenXi_1"
        Me.LiRunFenXi_1.Size = New System.Drawing.Size(120, 100)
        Me.LiRunFenXi_1.TabIndex = 56
        Me.LiRunFenXi_1.TabStop = False
        '
        'XiaoShouHuiZong_2
        '
        Me.XiaoShouHuiZong_2.AutoSize = True
        Me.XiaoShouHuiZong_2.BackColor = System.Drawing.Color.Transparent
        Me.XiaoShouHuiZong_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XiaoShouHuiZong_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.XiaoShouHuiZong_2.Location = New System.Drawing.Point(329, 254)
        Me.XiaoShouHuiZong_2.Name = "XiaoShouHuiZong_2"
        Me.XiaoShouHuiZong_2.Size = New System.Drawing.Size(76, 16)
        Me.XiaoShouHuiZong_2.TabIndex = 55
        Me.XiaoShouHuiZong_2.Text = "销售汇总"
        '
        'XiaoShouHuiZong_1
        '
        Me.XiaoShouHuiZong_1.BackColor = System.Drawing.Color.Transparent
        Me.XiaoShouHuiZong_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.XiaoShouHuiZong_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XiaoShouHuiZong_1.Image = Global.LORRIDEX.My.Resources.Resources.销售汇总
        Me.XiaoShouHuiZong_1.Location = New System.Drawing.Point(310, 151)
        Me.XiaoShouHuiZong_1.Name = "XiaoShouHuiZong_1"
        Me.XiaoShouHuiZong_1.Size = New System.Drawing.Size(112, 100)
        Me.XiaoShouHuiZong_1.TabIndex = 54
        Me.XiaoShouHuiZong_1.TabStop = False
        '
        'RuKuMingXi_1_2
        '
        Me.RuKuMingXi_1_2.AutoSize = True
        Me.RuKuMingXi_1_2.BackColor = System.Drawing.Color.Transparent
        Me.RuKuMingXi_1_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RuKuMingXi_1_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RuKuMingXi_1_2.Location = New System.Drawing.Point(510, 564)
        Me.RuKuMingXi_1_2.Name = "RuKuMingXi_1_2"
        Me.RuKuMingXi_1_2.Size = New System.Drawing.Size(110, 16)
        Me.RuKuMingXi_1_2.TabIndex = 53
        Me.RuKuMingXi_1_2.Text = "商品入库明细"
        '
        'RuKuMingXi_1
        '
        Me.RuKuMingXi_1.BackColor = System.Drawing.Color.Transparent
        Me.RuKuMingXi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.RuKuMingXi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RuKuMingXi_1.Image = Global.LORRIDEX.My.Resources.Resources.产品入库明细
        Me.RuKuMingXi_1.Location = New System.Drawing.Point(513, 461)
        Me.RuKuMingXi_1.Name = "RuKuMingXi_1"
        Me.RuKuMingXi_1.Size = New System.Drawing.Size(113, 100)
        Me.RuKuMingXi_1.TabIndex = 52
        Me.RuKuMingXi_1.TabStop = False
        '
        'shangpingtongji_2
        '
        Me.shangpingtongji_2.AutoSize = True
        Me.shangpingtongji_2.BackColor = System.Drawing.Color.Transparent
        Me.shangpingtongji_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shangpingtongji_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.shangpingtongji_2.Location = New System.Drawing.Point(730, 461)
        Me.shangpingtongji_2.Name = "shangpingtongji_2"
        Me.shangpingtongji_2.Size = New System.Drawing.Size(76, 16)
        Me.shangpingtongji_2.TabIndex = 51
        Me.shangpingtongji_2.Text = "商品统计"
        '
        'shangpingtongji_1
        '
        Me.shangpingtongji_1.BackColor = System.Drawing.Color.Transparent
        Me.shangpingtongji_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.shangpingtongji_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shangpingtongji_1.Image = Global.LORRIDEX.My.Resources.Resources.商品统计
        Me.shangpingtongji_1.Location = New System.Drawing.Point(713, 365)
        Me.shangpingtongji_1.Name = "shangpingtongji_1"
        Me.shangpingtongji_1.Size = New System.Drawing.Size(110, 93)
        Me.shangpingtongji_1.TabIndex = 50
        Me.shangpingtongji_1.TabStop = False
        '
        'shangpingruku_1_2
        '
        Me.shangpingruku_1_2.AutoSize = True
        Me.shangpingruku_1_2.BackColor = System.Drawing.Color.Transparent
        Me.shangpingruku_1_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shangpingruku_1_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.shangpingruku_1_2.Location = New System.Drawing.Point(740, 253)
        Me.shangpingruku_1_2.Name = "shangpingruku_1_2"
        Me.shangpingruku_1_2.Size = New System.Drawing.Size(76, 16)
        Me.shangpingruku_1_2.TabIndex = 49
        Me.shangpingruku_1_2.Text = "商品入库"
        '
        'shangpingruku_1
        '
        Me.shangpingruku_1.BackColor = System.Drawing.Color.Transparent
        Me.shangpingruku_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.shangpingruku_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shangpingruku_1.Image = Global.LORRIDEX.My.Resources.Resources.产品入库
        Me.shangpingruku_1.Location = New System.Drawing.Point(716, 151)
        Me.shangpingruku_1.Name = "shangpingruku_1"
        Me.shangpingruku_1.Size = New System.Drawing.Size(120, 100)
        Me.shangpingruku_1.TabIndex = 48
        Me.shangpingruku_1.TabStop = False
        '
        'Shangpingshezhi_2
        '
        Me.Shangpingshezhi_2.AutoSize = True
        Me.Shangpingshezhi_2.BackColor = System.Drawing.Color.Transparent
        Me.Shangpingshezhi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Shangpingshezhi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Shangpingshezhi_2.Location = New System.Drawing.Point(530, 122)
        Me.Shangpingshezhi_2.Name = "Shangpingshezhi_2"
        Me.Shangpingshezhi_2.Size = New System.Drawing.Size(76, 16)
        Me.Shangpingshezhi_2.TabIndex = 47
        Me.Shangpingshezhi_2.Text = "商品设置"
        '
        'Shangpingshezhi_1
        '
        Me.Shangpingshezhi_1.BackColor = System.Drawing.Color.Transparent
        Me.Shangpingshezhi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Shangpingshezhi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Shangpingshezhi_1.Image = Global.LORRIDEX.My.Resources.Resources.商品设置
        Me.Shangpingshezhi_1.Location = New System.Drawing.Point(506, 19)
        Me.Shangpingshezhi_1.Name = "Shangpingshezhi_1"
        Me.Shangpingshezhi_1.Size = New System.Drawing.Size(120, 100)
        Me.Shangpingshezhi_1.TabIndex = 46
        Me.Shangpingshezhi_1.TabStop = False
        '
        'CommodityManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImage = Global.LORRIDEX.My.Resources.Resources.软件背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.LiRunFenXi_2)
        Me.Controls.Add(Me.LiRunFenXi_1)
        Me.Controls.Add(Me.XiaoShouHuiZong_2)
        Me.Controls.Add(Me.XiaoShouHuiZong_1)
        Me.Controls.Add(Me.RuKuMingXi_1_2)
        Me.Controls.Add(Me.RuKuMingXi_1)
        Me.Controls.Add(Me.shangpingtongji_2)
        Me.Controls.Add(Me.shangpingtongji_1)
        Me.Controls.Add(Me.shangpingruku_1_2)
        Me.Controls.Add(Me.shangpingruku_1)
        Me.Controls.Add(Me.Shangpingshezhi_2)
        Me.Controls.Add(Me.Shangpingshezhi_1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Name = "CommodityManagement"
        Me.Size = New System.Drawing.Size(1020, 650)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LiRunFenXi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XiaoShouHuiZong_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RuKuMingXi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shangpingtongji_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shangpingruku_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shangpingshezhi_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LiRunFenXi_2 As System.Windows.Forms.Label
    Friend WithEvents LiRunFenXi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents XiaoShouHuiZong_2 As System.Windows.Forms.Label
    Friend WithEvents XiaoShouHuiZong_1 As System.Windows.Forms.PictureBox
    Friend WithEvents RuKuMingXi_1_2 As System.Windows.Forms.Label
    Friend WithEvents RuKuMingXi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents shangpingtongji_2 As System.Windows.Forms.Label
    Friend WithEvents shangpingtongji_1 As System.Windows.Forms.PictureBox
    Friend WithEvents shangpingruku_1_2 As System.Windows.Forms.Label
    Friend WithEvents shangpingruku_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Shangpingshezhi_2 As System.Windows.Forms.Label
    Friend WithEvents Shangpingshezhi_1 As System.Windows.Forms.PictureBox

End Class
