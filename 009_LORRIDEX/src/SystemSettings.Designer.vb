<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemSettings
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.shujuqingli_2 = New System.Windows.Forms.Label
        Me.shujuqingli_1 = New System.Windows.Forms.PictureBox
        Me.shujubeifen_2 = New System.Windows.Forms.Label
        Me.shujubeifen_1 = New System.Windows.Forms.PictureBox
        Me.fenjieduan_2 = New System.Windows.Forms.Label
        Me.fenjieduan_1 = New System.Windows.Forms.PictureBox
        Me.pifuceshi_2 = New System.Windows.Forms.Label
        Me.pifuceshi_1 = New System.Windows.Forms.PictureBox
        Me.yuangongticheng_2 = New System.Windows.Forms.Label
        Me.yuangongticheng_1 = New System.Windows.Forms.PictureBox
        Me.fenleishezhi_2 = New System.Windows.Forms.Label
        Me.fenleishezhi_1 = New System.Windows.Forms.PictureBox
        Me.caozuoyuan_2 = New System.Windows.Forms.Label
        Me.caozuoyuan_1 = New System.Windows.Forms.PictureBox
        Me.jibeishezhi_2 = New System.Windows.Forms.Label
        Me.jibeishezhi_1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.duanxingshezhi_2 = New System.Windows.Forms.Label
        Me.duanxingshezhi_1 = New System.Windows.Forms.PictureBox
        Me.yuangongzhicheng_2 = New System.Windows.Forms.Label
        Me.yuangongzhicheng_1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shujuqingli_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shujubeifen_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fenjieduan_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pifuceshi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.yuangongticheng_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fenleishezhi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caozuoyuan_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.jibeishezhi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.duanxingshezhi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.yuangongzhicheng_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 650)
        Me.PictureBox1.TabIndex = 88
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'shujuqingli_2
        '
        Me.shujuqingli_2.AutoSize = True
        Me.shujuqingli_2.BackColor = System.Drawing.Color.Transparent
        Me.shujuqingli_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shujuqingli_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.shujuqingli_2.Location = New System.Drawing.Point(318, 293)
        Me.shujuqingli_2.Name = "shujuqingli_2"
        Me.shujuqingli_2.Size = New System.Drawing.Size(76, 16)
        Me.shujuqingli_2.TabIndex = 105
        Me.shujuqingli_2.Text = "数据清理"
        '
        'shujuqingli_1
        '
        Me.shujuqingli_1.BackColor = System.Drawing.Color.Transparent
        Me.shujuqingli_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.shujuqingli_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shujuqingli_1.Image = My.Resources.Resources.数据清理
        Me.shujuqingli_1.Location = New System.Drawing.Point(306, 189)
        Me.shujuqingli_1.Name = "shujuqingli_1"
        Me.shujuqingli_1.Size = New System.Drawing.Size(100, 101)
        Me.shujuqingli_1.TabIndex = 104
        Me.shujuqingli_1.TabStop = False
        '
        'shujubeifen_2
        '
        Me.shujubeifen_2.AutoSize = True
        Me.shujubeifen_2.BackColor = System.Drawing.Color.Transparent
        Me.shujubeifen_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shujubeifen_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.shujubeifen_2.Location = New System.Drawing.Point(301, 427)
        Me.shujubeifen_2.Name = "shujubeifen_2"
        Me.shujubeifen_2.Size = New System.Drawing.Size(119, 16)
        Me.shujubeifen_2.TabIndex = 103
        Me.shujubeifen_2.Text = "数据备份/还原"
        '
        'shujubeifen_1
        '
        Me.shujubeifen_1.BackColor = System.Drawing.Color.Transparent
        Me.shujubeifen_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.shujubeifen_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shujubeifen_1.Image = My.Resources.Resources.备份
        Me.shujubeifen_1.Location = New System.Drawing.Point(307, 327)
        Me.shujubeifen_1.Name = "shujubeifen_1"
        Me.shujubeifen_1.Size = New System.Drawing.Size(105, 98)
        Me.shujubeifen_1.TabIndex = 102
        Me.shujubeifen_1.TabStop = False
        '
        'fenjieduan_2
        '
        Me.fenjieduan_2.AutoSize = True
        Me.fenjieduan_2.BackColor = System.Drawing.Color.Transparent
        Me.fenjieduan_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fenjieduan_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.fenjieduan_2.Location = New System.Drawing.Point(540, 587)
        Me.fenjieduan_2.Name = "fenjieduan_2"
        Me.fenjieduan_2.Size = New System.Drawing.Size(93, 16)
        Me.fenjieduan_2.TabIndex = 101
        Me.fenjieduan_2.Text = "分阶段设置"
        '
        'fenjieduan_1
        '
        Me.fenjieduan_1.BackColor = System.Drawing.Color.Transparent
        Me.fenjieduan_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.fenjieduan_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fenjieduan_1.Image = My.Resources.Resources.分阶段设置1
        Me.fenjieduan_1.Location = New System.Drawing.Point(541, 485)
        Me.fenjieduan_1.Name = "fenjieduan_1"
        Me.fenjieduan_1.Size = New System.Drawing.Size(90, 100)
        Me.fenjieduan_1.TabIndex = 100
        Me.fenjieduan_1.TabStop = False
        '
        'pifuceshi_2
        '
        Me.pifuceshi_2.AutoSize = True
        Me.pifuceshi_2.BackColor = System.Drawing.Color.Transparent
        Me.pifuceshi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pifuceshi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.pifuceshi_2.Location = New System.Drawing.Point(389, 551)
        Me.pifuceshi_2.Name = "pifuceshi_2"
        Me.pifuceshi_2.Size = New System.Drawing.Size(110, 16)
        Me.pifuceshi_2.TabIndex = 99
        Me.pifuceshi_2.Text = "皮肤测试设置"
        '
        'pifuceshi_1
        '
        Me.pifuceshi_1.BackColor = System.Drawing.Color.Transparent
        Me.pifuceshi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pifuceshi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pifuceshi_1.Image = My.Resources.Resources.皮肤设置
        Me.pifuceshi_1.Location = New System.Drawing.Point(391, 456)
        Me.pifuceshi_1.Name = "pifuceshi_1"
        Me.pifuceshi_1.Size = New System.Drawing.Size(110, 93)
        Me.pifuceshi_1.TabIndex = 98
        Me.pifuceshi_1.TabStop = False
        '
        'yuangongticheng_2
        '
        Me.yuangongticheng_2.AutoSize = True
        Me.yuangongticheng_2.BackColor = System.Drawing.Color.Transparent
        Me.yuangongticheng_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yuangongticheng_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.yuangongticheng_2.Location = New System.Drawing.Point(666, 559)
        Me.yuangongticheng_2.Name = "yuangongticheng_2"
        Me.yuangongticheng_2.Size = New System.Drawing.Size(110, 16)
        Me.yuangongticheng_2.TabIndex = 97
        Me.yuangongticheng_2.Text = "员工提成设置"
        '
        'yuangongticheng_1
        '
        Me.yuangongticheng_1.BackColor = System.Drawing.Color.Transparent
        Me.yuangongticheng_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.yuangongticheng_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yuangongticheng_1.Image = My.Resources.Resources.员工提出设置
        Me.yuangongticheng_1.Location = New System.Drawing.Point(670, 456)
        Me.yuangongticheng_1.Name = "yuangongticheng_1"
        Me.yuangongticheng_1.Size = New System.Drawing.Size(102, 101)
        Me.yuangongticheng_1.TabIndex = 96
        Me.yuangongticheng_1.TabStop = False
        '
        'fenleishezhi_2
        '
        Me.fenleishezhi_2.AutoSize = True
        Me.fenleishezhi_2.BackColor = System.Drawing.Color.Transparent
        Me.fenleishezhi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fenleishezhi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.fenleishezhi_2.Location = New System.Drawing.Point(762, 284)
        Me.fenleishezhi_2.Name = "fenleishezhi_2"
        Me.fenleishezhi_2.Size = New System.Drawing.Size(110, 16)
        Me.fenleishezhi_2.TabIndex = 95
        Me.fenleishezhi_2.Text = "会员分类设置"
        '
        'fenleishezhi_1
        '
        Me.fenleishezhi_1.BackColor = System.Drawing.Color.Transparent
        Me.fenleishezhi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.fenleishezhi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fenleishezhi_1.Image = My.Resources.Resources.分类设置
        Me.fenleishezhi_1.Location = New System.Drawing.Point(766, 181)
        Me.fenleishezhi_1.Name = "fenleishezhi_1"
        Me.fenleishezhi_1.Size = New System.Drawing.Size(100, 101)
        Me.fenleishezhi_1.TabIndex = 94
        Me.fenleishezhi_1.TabStop = False
        '
        'caozuoyuan_2
        '
        Me.caozuoyuan_2.AutoSize = True
        Me.caozuoyuan_2.BackColor = System.Drawing.Color.Transparent
        Me.caozuoyuan_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.caozuoyuan_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.caozuoyuan_2.Location = New System.Drawing.Point(686, 154)
        Me.caozuoyuan_2.Name = "caozuoyuan_2"
        Me.caozuoyuan_2.Size = New System.Drawing.Size(93, 16)
        Me.caozuoyuan_2.TabIndex = 93
        Me.caozuoyuan_2.Text = "操作员设置"
        '
        'caozuoyuan_1
        '
        Me.caozuoyuan_1.BackColor = System.Drawing.Color.Transparent
        Me.caozuoyuan_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.caozuoyuan_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.caozuoyuan_1.Image = My.Resources.Resources.操作员设置
        Me.caozuoyuan_1.Location = New System.Drawing.Point(680, 49)
        Me.caozuoyuan_1.Name = "caozuoyuan_1"
        Me.caozuoyuan_1.Size = New System.Drawing.Size(101, 103)
        Me.caozuoyuan_1.TabIndex = 92
        Me.caozuoyuan_1.TabStop = False
        '
        'jibeishezhi_2
        '
        Me.jibeishezhi_2.AutoSize = True
        Me.jibeishezhi_2.BackColor = System.Drawing.Color.Transparent
        Me.jibeishezhi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jibeishezhi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.jibeishezhi_2.Location = New System.Drawing.Point(545, 120)
        Me.jibeishezhi_2.Name = "jibeishezhi_2"
        Me.jibeishezhi_2.Size = New System.Drawing.Size(76, 16)
        Me.jibeishezhi_2.TabIndex = 91
        Me.jibeishezhi_2.Text = "基本设置"
        '
        'jibeishezhi_1
        '
        Me.jibeishezhi_1.BackColor = System.Drawing.Color.Transparent
        Me.jibeishezhi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.jibeishezhi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jibeishezhi_1.Image = My.Resources.Resources.基本设置2
        Me.jibeishezhi_1.Location = New System.Drawing.Point(534, 16)
        Me.jibeishezhi_1.Name = "jibeishezhi_1"
        Me.jibeishezhi_1.Size = New System.Drawing.Size(100, 101)
        Me.jibeishezhi_1.TabIndex = 90
        Me.jibeishezhi_1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.系统设置1
        Me.PictureBox2.Location = New System.Drawing.Point(468, 196)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(233, 233)
        Me.PictureBox2.TabIndex = 89
        Me.PictureBox2.TabStop = False
        '
        'duanxingshezhi_2
        '
        Me.duanxingshezhi_2.AutoSize = True
        Me.duanxingshezhi_2.BackColor = System.Drawing.Color.Transparent
        Me.duanxingshezhi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.duanxingshezhi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.duanxingshezhi_2.Location = New System.Drawing.Point(401, 156)
        Me.duanxingshezhi_2.Name = "duanxingshezhi_2"
        Me.duanxingshezhi_2.Size = New System.Drawing.Size(76, 16)
        Me.duanxingshezhi_2.TabIndex = 108
        Me.duanxingshezhi_2.Text = "短信设置"
        '
        'duanxingshezhi_1
        '
        Me.duanxingshezhi_1.BackColor = System.Drawing.Color.Transparent
        Me.duanxingshezhi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.duanxingshezhi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.duanxingshezhi_1.Image = My.Resources.Resources.短信设置
        Me.duanxingshezhi_1.Location = New System.Drawing.Point(389, 49)
        Me.duanxingshezhi_1.Name = "duanxingshezhi_1"
        Me.duanxingshezhi_1.Size = New System.Drawing.Size(100, 104)
        Me.duanxingshezhi_1.TabIndex = 107
        Me.duanxingshezhi_1.TabStop = False
        '
        'yuangongzhicheng_2
        '
        Me.yuangongzhicheng_2.AutoSize = True
        Me.yuangongzhicheng_2.BackColor = System.Drawing.Color.Transparent
        Me.yuangongzhicheng_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yuangongzhicheng_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.yuangongzhicheng_2.Location = New System.Drawing.Point(760, 425)
        Me.yuangongzhicheng_2.Name = "yuangongzhicheng_2"
        Me.yuangongzhicheng_2.Size = New System.Drawing.Size(110, 16)
        Me.yuangongzhicheng_2.TabIndex = 110
        Me.yuangongzhicheng_2.Text = "员工职称设置"
        '
        'yuangongzhicheng_1
        '
        Me.yuangongzhicheng_1.BackColor = System.Drawing.Color.Transparent
        Me.yuangongzhicheng_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.yuangongzhicheng_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.yuangongzhicheng_1.Image = My.Resources.Resources.员工职称设置
        Me.yuangongzhicheng_1.Location = New System.Drawing.Point(764, 322)
        Me.yuangongzhicheng_1.Name = "yuangongzhicheng_1"
        Me.yuangongzhicheng_1.Size = New System.Drawing.Size(103, 101)
        Me.yuangongzhicheng_1.TabIndex = 109
        Me.yuangongzhicheng_1.TabStop = False
        '
        'SystemSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImage = My.Resources.Resources.软件背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.yuangongzhicheng_2)
        Me.Controls.Add(Me.yuangongzhicheng_1)
        Me.Controls.Add(Me.duanxingshezhi_2)
        Me.Controls.Add(Me.duanxingshezhi_1)
        Me.Controls.Add(Me.shujuqingli_2)
        Me.Controls.Add(Me.shujuqingli_1)
        Me.Controls.Add(Me.shujubeifen_2)
        Me.Controls.Add(Me.shujubeifen_1)
        Me.Controls.Add(Me.fenjieduan_2)
        Me.Controls.Add(Me.fenjieduan_1)
        Me.Controls.Add(Me.pifuceshi_2)
        Me.Controls.Add(Me.pifuceshi_1)
        Me.Controls.Add(Me.yuangongticheng_2)
        Me.Controls.Add(Me.yuangongticheng_1)
        Me.Controls.Add(Me.fenleishezhi_2)
        Me.Controls.Add(Me.fenleishezhi_1)
        Me.Controls.Add(Me.caozuoyuan_2)
        Me.Controls.Add(Me.caozuoyuan_1)
        Me.Controls.Add(Me.jibeishezhi_2)
        Me.Controls.Add(Me.jibeishezhi_1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "SystemSettings"
        Me.Size = New System.Drawing.Size(1020, 650)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shujuqingli_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shujubeifen_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fenjieduan_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pifuceshi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.yuangongticheng_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fenleishezhi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caozuoyuan_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.jibeishezhi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.duanxingshezhi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.yuangongzhicheng_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents shujuqingli_2 As System.Windows.Forms.Label
    Friend WithEvents shujuqingli_1 As System.Windows.Forms.PictureBox
    Friend WithEvents shujubeifen_2 As System.Windows.Forms.Label
    Friend WithEvents shujubeifen_1 As System.Windows.Forms.PictureBox
    Friend WithEvents fenjieduan_2 As System.Windows.Forms.Label
    Friend WithEvents fenjieduan_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pifuceshi_2 As System.Windows.Forms.Label
    Friend WithEvents pifuceshi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents yuangongticheng_2 As System.Windows.Forms.Label
    Friend WithEvents yuangongticheng_1 As System.Windows.Forms.PictureBox
    Friend WithEvents fenleishezhi_2 As System.Windows.Forms.Label
    Friend WithEvents fenleishezhi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents caozuoyuan_2 As System.Windows.Forms.Label
    Friend WithEvents caozuoyuan_1 As System.Windows.Forms.PictureBox
    Friend WithEvents jibeishezhi_2 As System.Windows.Forms.Label
    Friend WithEvents jibeishezhi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents duanxingshezhi_2 As System.Windows.Forms.Label
    Friend WithEvents duanxingshezhi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents yuangongzhicheng_2 As System.Windows.Forms.Label
    Friend WithEvents yuangongzhicheng_1 As System.Windows.Forms.PictureBox

End Class
