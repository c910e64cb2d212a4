<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemNan1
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.xitong_shezhi = New DevComponents.DotNetBar.ButtonX()
        Me.changyong_gongju = New DevComponents.DotNetBar.ButtonX()
        Me.caiwu_guanli = New DevComponents.DotNetBar.ButtonX()
        Me.shangping_guanli = New DevComponents.DotNetBar.ButtonX()
        Me.huiyuan_guanli = New DevComponents.DotNetBar.ButtonX()
        Me.shouye_1 = New DevComponents.DotNetBar.ButtonX()
        Me.renshi_guanli = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'ButtonX8
        '
        Me.ButtonX8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX8.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX8.Checked = True
        Me.ButtonX8.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX8.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonX8.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonX8.ForeColor = System.Drawing.Color.White
        Me.ButtonX8.Location = New System.Drawing.Point(0, 0)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(218, 20)
        Me.ButtonX8.TabIndex = 28
        '
        'xitong_shezhi
        '
        Me.xitong_shezhi.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.xitong_shezhi.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.xitong_shezhi.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.xitong_shezhi.Image = My.Resources.Resources.系统设置1
        Me.xitong_shezhi.Location = New System.Drawing.Point(0, 474)
        Me.xitong_shezhi.Name = "xitong_shezhi"
        Me.xitong_shezhi.Size = New System.Drawing.Size(218, 77)
        Me.xitong_shezhi.TabIndex = 25
        Me.xitong_shezhi.Text = "系统设置"
        '
        'changyong_gongju
        '
        Me.changyong_gongju.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.changyong_gongju.BackColor = System.Drawing.Color.Transparent
        Me.changyong_gongju.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.changyong_gongju.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.changyong_gongju.Image = My.Resources.Resources.常用工具1
        Me.changyong_gongju.Location = New System.Drawing.Point(0, 398)
        Me.changyong_gongju.Name = "changyong_gongju"
        Me.changyong_gongju.Size = New System.Drawing.Size(218, 77)
        Me.changyong_gongju.TabIndex = 26
        Me.changyong_gongju.Text = "常用工具"
        '
        'caiwu_guanli
        '
        Me.caiwu_guanli.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.caiwu_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.caiwu_guanli.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.caiwu_guanli.Image = My.Resources.Resources.财务管理
        Me.caiwu_guanli.Location = New System.Drawing.Point(0, 322)
        Me.caiwu_guanli.Name = "caiwu_guanli"
        Me.caiwu_guanli.Size = New System.Drawing.Size(218, 77)
        Me.caiwu_guanli.TabIndex = 27
        Me.caiwu_guanli.Text = "财务管理"
        '
        'shangping_guanli
        '
        Me.shangping_guanli.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.shangping_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.shangping_guanli.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.shangping_guanli.Image = My.Resources.Resources.商品管理
        Me.shangping_guanli.Location = New System.Drawing.Point(0, 170)
        Me.shangping_guanli.Name = "shangping_guanli"
        Me.shangping_guanli.Size = New System.Drawing.Size(218, 77)
        Me.shangping_guanli.TabIndex = 21
        Me.shangping_guanli.Text = "商品管理"
        '
        'huiyuan_guanli
        '
        Me.huiyuan_guanli.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.huiyuan_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.huiyuan_guanli.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.huiyuan_guanli.Image = My.Resources.Resources.会员管理4
        Me.huiyuan_guanli.Location = New System.Drawing.Point(0, 94)
        Me.huiyuan_guanli.Name = "huiyuan_guanli"
        Me.huiyuan_guanli.Size = New System.Drawing.Size(218, 77)
        Me.huiyuan_guanli.TabIndex = 22
        Me.huiyuan_guanli.Text = "会员管理"
        '
        'shouye_1
        '
        Me.shouye_1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.shouye_1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.shouye_1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.shouye_1.Image = My.Resources.Resources.系统首页1
        Me.shouye_1.Location = New System.Drawing.Point(0, 18)
        Me.shouye_1.Name = "shouye_1"
        Me.shouye_1.Size = New System.Drawing.Size(218, 77)
        Me.shouye_1.TabIndex = 29
        Me.shouye_1.Text = "系统首页"
        '
        'renshi_guanli
        '
        Me.renshi_guanli.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.renshi_guanli.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.renshi_guanli.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.renshi_guanli.Image = My.Resources.Resources.人事管理1
        Me.renshi_guanli.Location = New System.Drawing.Point(0, 246)
        Me.renshi_guanli.Name = "renshi_guanli"
        Me.renshi_guanli.Size = New System.Drawing.Size(218, 77)
        Me.renshi_guanli.TabIndex = 30
        Me.renshi_guanli.Text = "人事管理"
        '
        'SystemNan1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.beijing_1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.renshi_guanli)
        Me.Controls.Add(Me.shouye_1)
        Me.Controls.Add(Me.ButtonX8)
        Me.Controls.Add(Me.xitong_shezhi)
        Me.Controls.Add(Me.changyong_gongju)
        Me.Controls.Add(Me.caiwu_guanli)
        Me.Controls.Add(Me.shangping_guanli)
        Me.Controls.Add(Me.huiyuan_guanli)
        Me.Name = "SystemNan1"
        Me.Size = New System.Drawing.Size(218, 650)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents xitong_shezhi As DevComponents.DotNetBar.ButtonX
    Friend WithEvents changyong_gongju As DevComponents.DotNetBar.ButtonX
    Friend WithEvents caiwu_guanli As DevComponents.DotNetBar.ButtonX
    Friend WithEvents shangping_guanli As DevComponents.DotNetBar.ButtonX
    Friend WithEvents huiyuan_guanli As DevComponents.DotNetBar.ButtonX
    Friend WithEvents shouye_1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents renshi_guanli As DevComponents.DotNetBar.ButtonX

End Class
