<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonTools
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
        Me.jishiben_2 = New System.Windows.Forms.Label()
        Me.jishiben_1 = New System.Windows.Forms.PictureBox()
        Me.wannianli_2 = New System.Windows.Forms.Label()
        Me.wannianli_1 = New System.Windows.Forms.PictureBox()
        Me.fanyi_1 = New System.Windows.Forms.PictureBox()
        Me.shengrutixing_2 = New System.Windows.Forms.Label()
        Me.laidianjilu_2 = New System.Windows.Forms.Label()
        Me.laidianjilu_1 = New System.Windows.Forms.PictureBox()
        Me.shijiantixing_2 = New System.Windows.Forms.Label()
        Me.shijiantixing_1 = New System.Windows.Forms.PictureBox()
        Me.shengrutixing_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.jisuanqi_2 = New System.Windows.Forms.Label()
        Me.jisuanqi_1 = New System.Windows.Forms.PictureBox()
        Me.qunfaduanxing_2 = New System.Windows.Forms.Label()
        Me.fanyi_2 = New System.Windows.Forms.Label()
        Me.qunfaduanxing_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.jishiben_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wannianli_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fanyi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laidianjilu_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shijiantixing_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shengrutixing_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.jisuanqi_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qunfaduanxing_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'jishiben_2
        '
        Me.jishiben_2.AutoSize = True
        Me.jishiben_2.BackColor = System.Drawing.Color.Transparent
        Me.jishiben_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jishiben_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.jishiben_2.Location = New System.Drawing.Point(386, 162)
        Me.jishiben_2.Name = "jishiben_2"
        Me.jishiben_2.Size = New System.Drawing.Size(59, 16)
        Me.jishiben_2.TabIndex = 32
        Me.jishiben_2.Text = "记事本"
        '
        'jishiben_1
        '
        Me.jishiben_1.BackColor = System.Drawing.Color.Transparent
        Me.jishiben_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.jishiben_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jishiben_1.Image = My.Resources.Resources.记事本
        Me.jishiben_1.Location = New System.Drawing.Point(367, 79)
        Me.jishiben_1.Name = "jishiben_1"
        Me.jishiben_1.Size = New System.Drawing.Size(98, 81)
        Me.jishiben_1.TabIndex = 31
        Me.jishiben_1.TabStop = False
        '
        'wannianli_2
        '
        Me.wannianli_2.AutoSize = True
        Me.wannianli_2.BackColor = System.Drawing.Color.Transparent
        Me.wannianli_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wannianli_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.wannianli_2.Location = New System.Drawing.Point(394, 506)
        Me.wannianli_2.Name = "wannianli_2"
        Me.wannianli_2.Size = New System.Drawing.Size(59, 16)
        Me.wannianli_2.TabIndex = 30
        Me.wannianli_2.Text = "万年历"
        '
        'wannianli_1
        '
        Me.wannianli_1.BackColor = System.Drawing.Color.Transparent
        Me.wannianli_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.wannianli_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wannianli_1.Image = My.Resources.Resources.万年历
        Me.wannianli_1.Location = New System.Drawing.Point(380, 404)
        Me.wannianli_1.Name = "wannianli_1"
        Me.wannianli_1.Size = New System.Drawing.Size(90, 100)
        Me.wannianli_1.TabIndex = 29
        Me.wannianli_1.TabStop = False
        '
        'fanyi_1
        '
        Me.fanyi_1.BackColor = System.Drawing.Color.Transparent
        Me.fanyi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.fanyi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fanyi_1.Image = My.Resources.Resources.翻译
        Me.fanyi_1.Location = New System.Drawing.Point(538, 456)
        Me.fanyi_1.Name = "fanyi_1"
        Me.fanyi_1.Size = New System.Drawing.Size(100, 102)
        Me.fanyi_1.TabIndex = 28
        Me.fanyi_1.TabStop = False
        '
        'shengrutixing_2
        '
        Me.shengrutixing_2.AutoSize = True
        Me.shengrutixing_2.BackColor = System.Drawing.Color.Transparent
        Me.shengrutixing_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shengrutixing_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.shengrutixing_2.Location = New System.Drawing.Point(547, 104)
        Me.shengrutixing_2.Name = "shengrutixing_2"
        Me.shengrutixing_2.Size = New System.Drawing.Size(76, 16)
        Me.shengrutixing_2.TabIndex = 26
        Me.shengrutixing_2.Text = "生日提醒"
        '
        'laidianjilu_2
        '
        Me.laidianjilu_2.AutoSize = True
        Me.laidianjilu_2.BackColor = System.Drawing.Color.Transparent
        Me.laidianjilu_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.laidianjilu_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.laidianjilu_2.Location = New System.Drawing.Point(769, 338)
        Me.laidianjilu_2.Name = "laidianjilu_2"
        Me.laidianjilu_2.Size = New System.Drawing.Size(76, 16)
        Me.laidianjilu_2.TabIndex = 25
        Me.laidianjilu_2.Text = "来电记录"
        '
        'laidianjilu_1
        '
        Me.laidianjilu_1.BackColor = System.Drawing.Color.Transparent
        Me.laidianjilu_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.laidianjilu_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.laidianjilu_1.Image = My.Resources.Resources.来点记录
        Me.laidianjilu_1.Location = New System.Drawing.Point(765, 231)
        Me.laidianjilu_1.Name = "laidianjilu_1"
        Me.laidianjilu_1.Size = New System.Drawing.Size(96, 104)
        Me.laidianjilu_1.TabIndex = 24
        Me.laidianjilu_1.TabStop = False
        '
        'shijiantixing_2
        '
        Me.shijiantixing_2.AutoSize = True
        Me.shijiantixing_2.BackColor = System.Drawing.Color.Transparent
        Me.shijiantixing_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shijiantixing_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.shijiantixing_2.Location = New System.Drawing.Point(720, 157)
        Me.shijiantixing_2.Name = "shijiantixing_2"
        Me.shijiantixing_2.Size = New System.Drawing.Size(76, 16)
        Me.shijiantixing_2.TabIndex = 23
        Me.shijiantixing_2.Text = "事件提醒"
        '
        'shijiantixing_1
        '
        Me.shijiantixing_1.BackColor = System.Drawing.Color.Transparent
        Me.shijiantixing_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.shijiantixing_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shijiantixing_1.Image = My.Resources.Resources.时间提醒
        Me.shijiantixing_1.Location = New System.Drawing.Point(707, 75)
        Me.shijiantixing_1.Name = "shijiantixing_1"
        Me.shijiantixing_1.Size = New System.Drawing.Size(105, 80)
        Me.shijiantixing_1.TabIndex = 21
        Me.shijiantixing_1.TabStop = False
        '
        'shengrutixing_1
        '
        Me.shengrutixing_1.BackColor = System.Drawing.Color.Transparent
        Me.shengrutixing_1.BackgroundImage = My.Resources.Resources.会员生日提醒
        Me.shengrutixing_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.shengrutixing_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shengrutixing_1.Location = New System.Drawing.Point(540, 21)
        Me.shengrutixing_1.Name = "shengrutixing_1"
        Me.shengrutixing_1.Size = New System.Drawing.Size(88, 81)
        Me.shengrutixing_1.TabIndex = 22
        Me.shengrutixing_1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.常用工具3
        Me.PictureBox2.Location = New System.Drawing.Point(469, 170)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(237, 238)
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'jisuanqi_2
        '
        Me.jisuanqi_2.AutoSize = True
        Me.jisuanqi_2.BackColor = System.Drawing.Color.Transparent
        Me.jisuanqi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jisuanqi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.jisuanqi_2.Location = New System.Drawing.Point(331, 325)
        Me.jisuanqi_2.Name = "jisuanqi_2"
        Me.jisuanqi_2.Size = New System.Drawing.Size(59, 16)
        Me.jisuanqi_2.TabIndex = 109
        Me.jisuanqi_2.Text = "计算器"
        '
        'jisuanqi_1
        '
        Me.jisuanqi_1.BackColor = System.Drawing.Color.Transparent
        Me.jisuanqi_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.jisuanqi_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.jisuanqi_1.Image = My.Resources.Resources.计算器
        Me.jisuanqi_1.Location = New System.Drawing.Point(310, 243)
        Me.jisuanqi_1.Name = "jisuanqi_1"
        Me.jisuanqi_1.Size = New System.Drawing.Size(101, 80)
        Me.jisuanqi_1.TabIndex = 108
        Me.jisuanqi_1.TabStop = False
        '
        'qunfaduanxing_2
        '
        Me.qunfaduanxing_2.AutoSize = True
        Me.qunfaduanxing_2.BackColor = System.Drawing.Color.Transparent
        Me.qunfaduanxing_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.qunfaduanxing_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.qunfaduanxing_2.Location = New System.Drawing.Point(689, 499)
        Me.qunfaduanxing_2.Name = "qunfaduanxing_2"
        Me.qunfaduanxing_2.Size = New System.Drawing.Size(110, 16)
        Me.qunfaduanxing_2.TabIndex = 111
        Me.qunfaduanxing_2.Text = "手机群发短信"
        '
        'fanyi_2
        '
        Me.fanyi_2.AutoSize = True
        Me.fanyi_2.BackColor = System.Drawing.Color.Transparent
        Me.fanyi_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fanyi_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.fanyi_2.Location = New System.Drawing.Point(566, 560)
        Me.fanyi_2.Name = "fanyi_2"
        Me.fanyi_2.Size = New System.Drawing.Size(42, 16)
        Me.fanyi_2.TabIndex = 110
        Me.fanyi_2.Text = "翻译"
        '
        'qunfaduanxing_1
        '
        Me.qunfaduanxing_1.BackColor = System.Drawing.Color.Transparent
        Me.qunfaduanxing_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.qunfaduanxing_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.qunfaduanxing_1.Image = My.Resources.Resources.群发手机短信2
        Me.qunfaduanxing_1.Location = New System.Drawing.Point(712, 416)
        Me.qunfaduanxing_1.Name = "qunfaduanxing_1"
        Me.qunfaduanxing_1.Size = New System.Drawing.Size(62, 81)
        Me.qunfaduanxing_1.TabIndex = 112
        Me.qunfaduanxing_1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 650)
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'CommonTools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImage = My.Resources.Resources.软件背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.qunfaduanxing_1)
        Me.Controls.Add(Me.qunfaduanxing_2)
        Me.Controls.Add(Me.fanyi_2)
        Me.Controls.Add(Me.jisuanqi_2)
        Me.Controls.Add(Me.jisuanqi_1)
        Me.Controls.Add(Me.jishiben_2)
        Me.Controls.Add(Me.jishiben_1)
        Me.Controls.Add(Me.wannianli_2)
        Me.Controls.Add(Me.wannianli_1)
        Me.Controls.Add(Me.fanyi_1)
        Me.Controls.Add(Me.shengrutixing_2)
        Me.Controls.Add(Me.laidianjilu_2)
        Me.Controls.Add(Me.laidianjilu_1)
        Me.Controls.Add(Me.shijiantixing_2)
        Me.Controls.Add(Me.shijiantixing_1)
        Me.Controls.Add(Me.shengrutixing_1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "CommonTools"
        Me.Size = New System.Drawing.Size(1020, 650)
        CType(Me.jishiben_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wannianli_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fanyi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laidianjilu_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shijiantixing_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shengrutixing_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.jisuanqi_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qunfaduanxing_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents jishiben_2 As System.Windows.Forms.Label
    Friend WithEvents jishiben_1 As System.Windows.Forms.PictureBox
    Friend WithEvents wannianli_2 As System.Windows.Forms.Label
    Friend WithEvents wannianli_1 As System.Windows.Forms.PictureBox
    Friend WithEvents fanyi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents shengrutixing_2 As System.Windows.Forms.Label
    Friend WithEvents laidianjilu_2 As System.Windows.Forms.Label
    Friend WithEvents laidianjilu_1 As System.Windows.Forms.PictureBox
    Friend WithEvents shijiantixing_2 As System.Windows.Forms.Label
    Friend WithEvents shijiantixing_1 As System.Windows.Forms.PictureBox
    Friend WithEvents shengrutixing_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents jisuanqi_2 As System.Windows.Forms.Label
    Friend WithEvents jisuanqi_1 As System.Windows.Forms.PictureBox
    Friend WithEvents qunfaduanxing_2 As System.Windows.Forms.Label
    Friend WithEvents fanyi_2 As System.Windows.Forms.Label
    Friend WithEvents qunfaduanxing_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
