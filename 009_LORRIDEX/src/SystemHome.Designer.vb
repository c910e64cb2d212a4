<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemHome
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
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.JianDang_1 = New System.Windows.Forms.PictureBox
        Me.ChongZhi_1 = New System.Windows.Forms.PictureBox
        Me.ChongZhi_2 = New System.Windows.Forms.Label
        Me.XiaoFei_2 = New System.Windows.Forms.Label
        Me.XiaoFei_1 = New System.Windows.Forms.PictureBox
        Me.JianDang_2 = New System.Windows.Forms.Label
        Me.tanchuangtixing_2 = New System.Windows.Forms.Label
        Me.tanchuangtixing_1 = New System.Windows.Forms.PictureBox
        Me.JiFenDuiHuan_2 = New System.Windows.Forms.Label
        Me.JiFenDuiHuan_1 = New System.Windows.Forms.PictureBox
        Me.pifuceshi_2 = New System.Windows.Forms.Label
        Me.pifuceshi_1 = New System.Windows.Forms.PictureBox
        Me.duanxingqunfa_2 = New System.Windows.Forms.Label
        Me.duanxingqunfa_1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JianDang_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChongZhi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XiaoFei_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tanchuangtixing_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JiFenDuiHuan_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pifuceshi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.duanxingqunfa_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 650)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.系首
        Me.PictureBox2.Location = New System.Drawing.Point(458, 161)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(245, 251)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'JianDang_1
        '
        Me.JianDang_1.BackColor = System.Drawing.Color.Transparent
        Me.JianDang_1.BackgroundImage = My.Resources.Resources.会员建档
        Me.JianDang_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.JianDang_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.JianDang_1.Location = New System.Drawing.Point(533, 28)
        Me.JianDang_1.Name = "JianDang_1"
        Me.JianDang_1.Size = New System.Drawing.Size(88, 81)
        Me.JianDang_1.TabIndex = 5
        Me.JianDang_1.TabStop = False
        '
        'ChongZhi_1
        '
        Me.ChongZhi_1.BackColor = System.Drawing.Color.Transparent
        Me.ChongZhi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChongZhi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChongZhi_1.Image = My.Resources.Resources.会员充值4
        Me.ChongZhi_1.Location = New System.Drawing.Point(731, 85)
        Me.ChongZhi_1.Name = "ChongZhi_1"
        Me.ChongZhi_1.Size = New System.Drawing.Size(72, 80)
        Me.ChongZhi_1.TabIndex = 5
        Me.ChongZhi_1.TabStop = False
        '
        'ChongZhi_2
        '
        Me.ChongZhi_2.AutoSize = True
        Me.ChongZhi_2.BackColor = System.Drawing.Color.Transparent
        Me.ChongZhi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChongZhi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ChongZhi_2.Location = New System.Drawing.Point(729, 168)
        Me.ChongZhi_2.Name = "ChongZhi_2"
        Me.ChongZhi_2.Size = New System.Drawing.Size(76, 16)
        Me.ChongZhi_2.TabIndex = 6
        Me.ChongZhi_2.Text = "会员充值"
        '
        'XiaoFei_2
        '
        Me.XiaoFei_2.AutoSize = True
        Me.XiaoFei_2.BackColor = System.Drawing.Color.Transparent
        Me.XiaoFei_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XiaoFei_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.XiaoFei_2.Location = New System.Drawing.Point(758, 360)
        Me.XiaoFei_2.Name = "XiaoFei_2"
        Me.XiaoFei_2.Size = New System.Drawing.Size(76, 16)
        Me.XiaoFei_2.TabIndex = 8
        Me.XiaoFei_2.Text = "会员消费"
        '
        'XiaoFei_1
        '
        Me.XiaoFei_1.BackColor = System.Drawing.Color.Transparent
        Me.XiaoFei_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.XiaoFei_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XiaoFei_1.Image = My.Resources.Resources.会员消费1
        Me.XiaoFei_1.Location = New System.Drawing.Point(754, 277)
        Me.XiaoFei_1.Name = "XiaoFei_1"
        Me.XiaoFei_1.Size = New System.Drawing.Size(84, 80)
        Me.XiaoFei_1.TabIndex = 7
        Me.XiaoFei_1.TabStop = False
        '
        'JianDang_2
        '
        Me.JianDang_2.AutoSize = True
        Me.JianDang_2.BackColor = System.Drawing.Color.Transparent
        Me.JianDang_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.JianDang_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.JianDang_2.Location = New System.Drawing.Point(545, 112)
        Me.JianDang_2.Name = "JianDang_2"
        Me.JianDang_2.Size = New System.Drawing.Size(76, 16)
        Me.JianDang_2.TabIndex = 10
        Me.JianDang_2.Text = "会员建档"
        '
        'tanchuangtixing_2
        '
        Me.tanchuangtixing_2.AutoSize = True
        Me.tanchuangtixing_2.BackColor = System.Drawing.Color.Transparent
        Me.tanchuangtixing_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tanchuangtixing_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tanchuangtixing_2.Location = New System.Drawing.Point(650, 527)
        Me.tanchuangtixing_2.Name = "tanchuangtixing_2"
        Me.tanchuangtixing_2.Size = New System.Drawing.Size(76, 16)
        Me.tanchuangtixing_2.TabIndex = 12
        Me.tanchuangtixing_2.Text = "弹窗提醒"
        '
        'tanchuangtixing_1
        '
        Me.tanchuangtixing_1.BackColor = System.Drawing.Color.Transparent
        Me.tanchuangtixing_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tanchuangtixing_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tanchuangtixing_1.Image = My.Resources.Resources._12
        Me.tanchuangtixing_1.Location = New System.Drawing.Point(648, 444)
        Me.tanchuangtixing_1.Name = "tanchuangtixing_1"
        Me.tanchuangtixing_1.Size = New System.Drawing.Size(80, 80)
        Me.tanchuangtixing_1.TabIndex = 11
        Me.tanchuangtixing_1.TabStop = False
        '
        'JiFenDuiHuan_2
        '
        Me.JiFenDuiHuan_2.AutoSize = True
        Me.JiFenDuiHuan_2.BackColor = System.Drawing.Color.Transparent
        Me.JiFenDuiHuan_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.JiFenDuiHuan_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.JiFenDuiHuan_2.Location = New System.Drawing.Point(437, 527)
        Me.JiFenDuiHuan_2.Name = "JiFenDuiHuan_2"
        Me.JiFenDuiHuan_2.Size = New System.Drawing.Size(76, 16)
        Me.JiFenDuiHuan_2.TabIndex = 14
        Me.JiFenDuiHuan_2.Text = "积分兑换"
        '
        'JiFenDuiHuan_1
        '
        Me.JiFenDuiHuan_1.BackColor = System.Drawing.Color.Transparent
        Me.JiFenDuiHuan_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.JiFenDuiHuan_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.JiFenDuiHuan_1.Image = My.Resources.Resources.积分兑换
        Me.JiFenDuiHuan_1.Location = New System.Drawing.Point(438, 444)
        Me.JiFenDuiHuan_1.Name = "JiFenDuiHuan_1"
        Me.JiFenDuiHuan_1.Size = New System.Drawing.Size(80, 80)
        Me.JiFenDuiHuan_1.TabIndex = 13
        Me.JiFenDuiHuan_1.TabStop = False
        '
        'pifuceshi_2
        '
        Me.pifuceshi_2.AutoSize = True
        Me.pifuceshi_2.BackColor = System.Drawing.Color.Transparent
        Me.pifuceshi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pifuceshi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.pifuceshi_2.Location = New System.Drawing.Point(334, 360)
        Me.pifuceshi_2.Name = "pifuceshi_2"
        Me.pifuceshi_2.Size = New System.Drawing.Size(76, 16)
        Me.pifuceshi_2.TabIndex = 16
        Me.pifuceshi_2.Text = "皮肤测试"
        '
        'pifuceshi_1
        '
        Me.pifuceshi_1.BackColor = System.Drawing.Color.Transparent
        Me.pifuceshi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pifuceshi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pifuceshi_1.Image = My.Resources.Resources.皮肤测试
        Me.pifuceshi_1.Location = New System.Drawing.Point(339, 277)
        Me.pifuceshi_1.Name = "pifuceshi_1"
        Me.pifuceshi_1.Size = New System.Drawing.Size(67, 80)
        Me.pifuceshi_1.TabIndex = 15
        Me.pifuceshi_1.TabStop = False
        '
        'duanxingqunfa_2
        '
        Me.duanxingqunfa_2.AutoSize = True
        Me.duanxingqunfa_2.BackColor = System.Drawing.Color.Transparent
        Me.duanxingqunfa_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.duanxingqunfa_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.duanxingqunfa_2.Location = New System.Drawing.Point(360, 168)
        Me.duanxingqunfa_2.Name = "duanxingqunfa_2"
        Me.duanxingqunfa_2.Size = New System.Drawing.Size(76, 16)
        Me.duanxingqunfa_2.TabIndex = 18
        Me.duanxingqunfa_2.Text = "群发短信"
        '
        'duanxingqunfa_1
        '
        Me.duanxingqunfa_1.BackColor = System.Drawing.Color.Transparent
        Me.duanxingqunfa_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.duanxingqunfa_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.duanxingqunfa_1.Image = My.Resources.Resources.群发手机短信11
        Me.duanxingqunfa_1.Location = New System.Drawing.Point(361, 85)
        Me.duanxingqunfa_1.Name = "duanxingqunfa_1"
        Me.duanxingqunfa_1.Size = New System.Drawing.Size(85, 81)
        Me.duanxingqunfa_1.TabIndex = 17
        Me.duanxingqunfa_1.TabStop = False
        '
        'SystemHome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImage = My.Resources.Resources.软件背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.duanxingqunfa_2)
        Me.Controls.Add(Me.duanxingqunfa_1)
        Me.Controls.Add(Me.pifuceshi_2)
        Me.Controls.Add(Me.pifuceshi_1)
        Me.Controls.Add(Me.JiFenDuiHuan_2)
        Me.Controls.Add(Me.JiFenDuiHuan_1)
        Me.Controls.Add(Me.tanchuangtixing_2)
        Me.Controls.Add(Me.tanchuangtixing_1)
        Me.Controls.Add(Me.JianDang_2)
        Me.Controls.Add(Me.XiaoFei_2)
        Me.Controls.Add(Me.XiaoFei_1)
        Me.Controls.Add(Me.ChongZhi_2)
        Me.Controls.Add(Me.ChongZhi_1)
        Me.Controls.Add(Me.JianDang_1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "SystemHome"
        Me.Size = New System.Drawing.Size(1020, 650)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JianDang_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChongZhi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XiaoFei_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tanchuangtixing_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JiFenDuiHuan_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pifuceshi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.duanxingqunfa_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents JianDang_1 As System.Windows.Forms.PictureBox
    Friend WithEvents ChongZhi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents ChongZhi_2 As System.Windows.Forms.Label
    Friend WithEvents XiaoFei_2 As System.Windows.Forms.Label
    Friend WithEvents XiaoFei_1 As System.Windows.Forms.PictureBox
    Friend WithEvents JianDang_2 As System.Windows.Forms.Label
    Friend WithEvents tanchuangtixing_2 As System.Windows.Forms.Label
    Friend WithEvents tanchuangtixing_1 As System.Windows.Forms.PictureBox
    Friend WithEvents JiFenDuiHuan_2 As System.Windows.Forms.Label
    Friend WithEvents JiFenDuiHuan_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pifuceshi_2 As System.Windows.Forms.Label
    Friend WithEvents pifuceshi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents duanxingqunfa_2 As System.Windows.Forms.Label
    Friend WithEvents duanxingqunfa_1 As System.Windows.Forms.PictureBox

End Class
