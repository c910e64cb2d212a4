<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.BaoCunSheZi = New System.Windows.Forms.Button()
        Me.GuanBiChuanKou = New System.Windows.Forms.Button()
        Me.ShuJuGengXin = New System.Windows.Forms.CheckBox()
        Me.TuiChuXiTong = New System.Windows.Forms.Button()
        Me.LaiDianTanPin = New System.Windows.Forms.CheckBox()
        Me.ZuiDiKuCun = New System.Windows.Forms.CheckBox()
        Me.ShengRiTiXing = New System.Windows.Forms.CheckBox()
        Me.ShiJIanTiXin = New System.Windows.Forms.CheckBox()
        Me.ZaiXianShenJi = New System.Windows.Forms.CheckBox()
        Me.ShuJuBeiFen = New System.Windows.Forms.CheckBox()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.查看库存提醒ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.查看生日提醒ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.查看事件提醒ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打开窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.退出系统ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.huiyuanyuyuetixing = New System.Windows.Forms.CheckBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BaoCunSheZi
        '
        Me.BaoCunSheZi.Location = New System.Drawing.Point(89, 192)
        Me.BaoCunSheZi.Name = "BaoCunSheZi"
        Me.BaoCunSheZi.Size = New System.Drawing.Size(75, 23)
        Me.BaoCunSheZi.TabIndex = 0
        Me.BaoCunSheZi.Text = "保存设置"
        Me.BaoCunSheZi.UseVisualStyleBackColor = True
        '
        'GuanBiChuanKou
        '
        Me.GuanBiChuanKou.Location = New System.Drawing.Point(253, 192)
        Me.GuanBiChuanKou.Name = "GuanBiChuanKou"
        Me.GuanBiChuanKou.Size = New System.Drawing.Size(75, 23)
        Me.GuanBiChuanKou.TabIndex = 1
        Me.GuanBiChuanKou.Text = "关闭窗口"
        Me.GuanBiChuanKou.UseVisualStyleBackColor = True
        '
        'ShuJuGengXin
        '
        Me.ShuJuGengXin.AutoSize = True
        Me.ShuJuGengXin.Location = New System.Drawing.Point(19, 43)
        Me.ShuJuGengXin.Name = "ShuJuGengXin"
        Me.ShuJuGengXin.Size = New System.Drawing.Size(120, 16)
        Me.ShuJuGengXin.TabIndex = 2
        Me.ShuJuGengXin.Text = "网络数据同步更新"
        Me.ShuJuGengXin.UseVisualStyleBackColor = True
        '
        'TuiChuXiTong
        '
        Me.TuiChuXiTong.Location = New System.Drawing.Point(172, 192)
        Me.TuiChuXiTong.Name = "TuiChuXiTong"
        Me.TuiChuXiTong.Size = New System.Drawing.Size(75, 23)
        Me.TuiChuXiTong.TabIndex = 1
        Me.TuiChuXiTong.Text = "退出系统"
        Me.TuiChuXiTong.UseVisualStyleBackColor = True
        '
        'LaiDianTanPin
        '
        Me.LaiDianTanPin.AutoSize = True
        Me.LaiDianTanPin.Location = New System.Drawing.Point(19, 76)
        Me.LaiDianTanPin.Name = "LaiDianTanPin"
        Me.LaiDianTanPin.Size = New System.Drawing.Size(96, 16)
        Me.LaiDianTanPin.TabIndex = 2
        Me.LaiDianTanPin.Text = "来电自动弹屏"
        Me.LaiDianTanPin.UseVisualStyleBackColor = True
        '
        'ZuiDiKuCun
        '
        Me.ZuiDiKuCun.AutoSize = True
        Me.ZuiDiKuCun.Location = New System.Drawing.Point(19, 107)
        Me.ZuiDiKuCun.Name = "ZuiDiKuCun"
        Me.ZuiDiKuCun.Size = New System.Drawing.Size(132, 16)
        Me.ZuiDiKuCun.TabIndex = 2
        Me.ZuiDiKuCun.Text = "库存最低量预警提醒"
        Me.ZuiDiKuCun.UseVisualStyleBackColor = True
        '
        'ShengRiTiXing
        '
        Me.ShengRiTiXing.AutoSize = True
        Me.ShengRiTiXing.Location = New System.Drawing.Point(19, 139)
        Me.ShengRiTiXing.Name = "ShengRiTiXing"
        Me.ShengRiTiXing.Size = New System.Drawing.Size(96, 16)
        Me.ShengRiTiXing.TabIndex = 2
        Me.ShengRiTiXing.Text = "会员生日提醒"
        Me.ShengRiTiXing.UseVisualStyleBackColor = True
        '
        'ShiJIanTiXin
        '
        Me.ShiJIanTiXin.AutoSize = True
        Me.ShiJIanTiXin.Location = New System.Drawing.Point(192, 43)
        Me.ShiJIanTiXin.Name = "ShiJIanTiXin"
        Me.ShiJIanTiXin.Size = New System.Drawing.Size(96, 16)
        Me.ShiJIanTiXin.TabIndex = 2
        Me.ShiJIanTiXin.Text = "事件自动提醒"
        Me.ShiJIanTiXin.UseVisualStyleBackColor = True
        '
        'ZaiXianShenJi
        '
        Me.ZaiXianShenJi.AutoSize = True
        Me.ZaiXianShenJi.Location = New System.Drawing.Point(192, 107)
        Me.ZaiXianShenJi.Name = "ZaiXianShenJi"
        Me.ZaiXianShenJi.Size = New System.Drawing.Size(156, 16)
        Me.ZaiXianShenJi.TabIndex = 2
        Me.ZaiXianShenJi.Text = "系统在线自动升级及介绍"
        Me.ZaiXianShenJi.UseVisualStyleBackColor = True
        '
        'ShuJuBeiFen
        '
        Me.ShuJuBeiFen.AutoSize = True
        Me.ShuJuBeiFen.Location = New System.Drawing.Point(192, 76)
        Me.ShuJuBeiFen.Name = "ShuJuBeiFen"
        Me.ShuJuBeiFen.Size = New System.Drawing.Size(120, 16)
        Me.ShuJuBeiFen.TabIndex = 2
        Me.ShuJuBeiFen.Text = "系统数据自动备份"
        Me.ShuJuBeiFen.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "今天有23个事件还没有处理"
        Me.NotifyIcon1.BalloonTipTitle = "今天事件提醒"
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "美酷伴侣"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.查看库存提醒ToolStripMenuItem, Me.查看生日提醒ToolStripMenuItem, Me.查看事件提醒ToolStripMenuItem, Me.打开窗口ToolStripMenuItem, Me.退出系统ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(149, 114)
        '
        '查看库存提醒ToolStripMenuItem
        '
        Me.查看库存提醒ToolStripMenuItem.Name = "查看库存提醒ToolStripMenuItem"
        Me.查看库存提醒ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.查看库存提醒ToolStripMenuItem.Text = "查看库存提醒"
        '
        '查看生日提醒ToolStripMenuItem
        '
        Me.查看生日提醒ToolStripMenuItem.Name = "查看生日提醒ToolStripMenuItem"
        Me.查看生日提醒ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.查看生日提醒ToolStripMenuItem.Text = "查看生日提醒"
        '
        '查看事件提醒ToolStripMenuItem
        '
        Me.查看事件提醒ToolStripMenuItem.Name = "查看事件提醒ToolStripMenuItem"
        Me.查看事件提醒ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.查看事件提醒ToolStripMenuItem.Text = "查看事件提醒"
        '
        '打开窗口ToolStripMenuItem
        '
        Me.打开窗口ToolStripMenuItem.Name = "打开窗口ToolStripMenuItem"
        Me.打开窗口ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.打开窗口ToolStripMenuItem.Text = "关闭窗口"
        '
        '退出系统ToolStripMenuItem
        '
        Me.退出系统ToolStripMenuItem.Name = "退出系统ToolStripMenuItem"
        Me.退出系统ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.退出系统ToolStripMenuItem.Text = "退出系统"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 3000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 30000
        '
        'huiyuanyuyuetixing
        '
        Me.huiyuanyuyuetixing.AutoSize = True
        Me.huiyuanyuyuetixing.Location = New System.Drawing.Point(192, 139)
        Me.huiyuanyuyuetixing.Name = "huiyuanyuyuetixing"
        Me.huiyuanyuyuetixing.Size = New System.Drawing.Size(96, 16)
        Me.huiyuanyuyuetixing.TabIndex = 2
        Me.huiyuanyuyuetixing.Text = "会员预约提醒"
        Me.huiyuanyuyuetixing.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(364, 237)
        Me.Controls.Add(Me.ShuJuBeiFen)
        Me.Controls.Add(Me.ZaiXianShenJi)
        Me.Controls.Add(Me.ShiJIanTiXin)
        Me.Controls.Add(Me.ShengRiTiXing)
        Me.Controls.Add(Me.huiyuanyuyuetixing)
        Me.Controls.Add(Me.ZuiDiKuCun)
        Me.Controls.Add(Me.LaiDianTanPin)
        Me.Controls.Add(Me.ShuJuGengXin)
        Me.Controls.Add(Me.GuanBiChuanKou)
        Me.Controls.Add(Me.TuiChuXiTong)
        Me.Controls.Add(Me.BaoCunSheZi)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "美酷伴侣"
        Me.TopMost = True
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BaoCunSheZi As System.Windows.Forms.Button
    Friend WithEvents GuanBiChuanKou As System.Windows.Forms.Button
    Friend WithEvents ShuJuGengXin As System.Windows.Forms.CheckBox
    Friend WithEvents TuiChuXiTong As System.Windows.Forms.Button
    Friend WithEvents LaiDianTanPin As System.Windows.Forms.CheckBox
    Friend WithEvents ZuiDiKuCun As System.Windows.Forms.CheckBox
    Friend WithEvents ShengRiTiXing As System.Windows.Forms.CheckBox
    Friend WithEvents ShiJIanTiXin As System.Windows.Forms.CheckBox
    Friend WithEvents ZaiXianShenJi As System.Windows.Forms.CheckBox
    Friend WithEvents ShuJuBeiFen As System.Windows.Forms.CheckBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 打开窗口ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查看库存提醒ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查看生日提醒ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查看事件提醒ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出系统ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents huiyuanyuyuetixing As System.Windows.Forms.CheckBox

End Class
