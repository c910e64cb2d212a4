<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Replacement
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
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.shifu1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.youhui1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.yingfu1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.PanelEx11 = New DevComponents.DotNetBar.PanelEx
        Me.BUY_COUNT = New DevComponents.Editors.IntegerInput
        Me.ButtonX11 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX10 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX9 = New DevComponents.DotNetBar.ButtonX
        Me.DEAR_PRICE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ZheKou1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ORIGINAL_PRICE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PRODUCT_NAME = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PRODUCT_NO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.yingcang_total = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.tuihuanjifei1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.suliang_sum = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GroupPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelEx11.SuspendLayout()
        CType(Me.BUY_COUNT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.ButtonX3)
        Me.GroupPanel1.Controls.Add(Me.Panel1)
        Me.GroupPanel1.Controls.Add(Me.ListViewEx1)
        Me.GroupPanel1.Controls.Add(Me.PanelEx11)
        Me.GroupPanel1.Location = New System.Drawing.Point(7, 8)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(707, 287)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabIndex = 30
        Me.GroupPanel1.Text = "产品换货"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(565, 227)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(129, 30)
        Me.ButtonX3.TabIndex = 6
        Me.ButtonX3.Text = "删除选中商品"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBoxX3)
        Me.Panel1.Controls.Add(Me.shifu1)
        Me.Panel1.Controls.Add(Me.youhui1)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.yingfu1)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Location = New System.Drawing.Point(3, 222)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(695, 39)
        Me.Panel1.TabIndex = 45
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Location = New System.Drawing.Point(494, 8)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.ReadOnly = True
        Me.TextBoxX3.Size = New System.Drawing.Size(57, 21)
        Me.TextBoxX3.TabIndex = 40
        Me.TextBoxX3.Text = "0.00"
        '
        'shifu1
        '
        Me.shifu1.Border.Class = "TextBoxBorder"
        Me.shifu1.Location = New System.Drawing.Point(216, 9)
        Me.shifu1.Name = "shifu1"
        Me.shifu1.ReadOnly = True
        Me.shifu1.Size = New System.Drawing.Size(57, 21)
        Me.shifu1.TabIndex = 38
        Me.shifu1.Text = "0.00"
        '
        'youhui1
        '
        Me.youhui1.Border.Class = "TextBoxBorder"
        Me.youhui1.Location = New System.Drawing.Point(355, 9)
        Me.youhui1.Name = "youhui1"
        Me.youhui1.ReadOnly = True
        Me.youhui1.Size = New System.Drawing.Size(58, 21)
        Me.youhui1.TabIndex = 39
        Me.youhui1.Text = "0.00"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 11)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(65, 12)
        Me.Label59.TabIndex = 42
        Me.Label59.Text = "应收金额："
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(149, 14)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(65, 12)
        Me.Label58.TabIndex = 41
        Me.Label58.Text = "实收金额："
        '
        'yingfu1
        '
        Me.yingfu1.Border.Class = "TextBoxBorder"
        Me.yingfu1.Location = New System.Drawing.Point(73, 8)
        Me.yingfu1.Name = "yingfu1"
        Me.yingfu1.ReadOnly = True
        Me.yingfu1.Size = New System.Drawing.Size(57, 21)
        Me.yingfu1.TabIndex = 37
        Me.yingfu1.Text = "0.00"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(287, 14)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(65, 12)
        Me.Label57.TabIndex = 44
        Me.Label57.Text = "优惠金额："
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(427, 13)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(65, 12)
        Me.Label56.TabIndex = 43
        Me.Label56.Text = "获得积分："
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader12, Me.ColumnHeader17, Me.ColumnHeader8})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(3, 76)
        Me.ListViewEx1.MultiSelect = False
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(695, 141)
        Me.ListViewEx1.TabIndex = 34
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "商品编号"
        Me.ColumnHeader1.Width = 125
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "商品名称"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "商品分类"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "原始价格"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "最终单价"
        Me.ColumnHeader5.Width = 89
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "数量"
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "总价格"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "ColumnHeader"
        Me.ColumnHeader17.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 0
        '
        'PanelEx11
        '
        Me.PanelEx11.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx11.Controls.Add(Me.BUY_COUNT)
        Me.PanelEx11.Controls.Add(Me.ButtonX11)
        Me.PanelEx11.Controls.Add(Me.ButtonX10)
        Me.PanelEx11.Controls.Add(Me.ButtonX9)
        Me.PanelEx11.Controls.Add(Me.DEAR_PRICE)
        Me.PanelEx11.Controls.Add(Me.ZheKou1)
        Me.PanelEx11.Controls.Add(Me.ORIGINAL_PRICE)
        Me.PanelEx11.Controls.Add(Me.PRODUCT_NAME)
        Me.PanelEx11.Controls.Add(Me.PRODUCT_NO)
        Me.PanelEx11.Controls.Add(Me.Label68)
        Me.PanelEx11.Controls.Add(Me.Label67)
        Me.PanelEx11.Controls.Add(Me.Label66)
        Me.PanelEx11.Controls.Add(Me.Label65)
        Me.PanelEx11.Controls.Add(Me.Label64)
        Me.PanelEx11.Controls.Add(Me.Label63)
        Me.PanelEx11.Location = New System.Drawing.Point(3, 6)
        Me.PanelEx11.Name = "PanelEx11"
        Me.PanelEx11.Size = New System.Drawing.Size(695, 71)
        Me.PanelEx11.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx11.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx11.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx11.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx11.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx11.Style.GradientAngle = 90
        Me.PanelEx11.TabIndex = 44
        '
        'BUY_COUNT
        '
        '
        '
        '
        Me.BUY_COUNT.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.BUY_COUNT.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BUY_COUNT.Location = New System.Drawing.Point(297, 40)
        Me.BUY_COUNT.Name = "BUY_COUNT"
        Me.BUY_COUNT.ShowUpDown = True
        Me.BUY_COUNT.Size = New System.Drawing.Size(71, 21)
        Me.BUY_COUNT.TabIndex = 3
        Me.BUY_COUNT.Value = 1
        '
        'ButtonX11
        '
        Me.ButtonX11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX11.Location = New System.Drawing.Point(532, 11)
        Me.ButtonX11.Name = "ButtonX11"
        Me.ButtonX11.Size = New System.Drawing.Size(153, 21)
        Me.ButtonX11.TabIndex = 5
        Me.ButtonX11.Text = "加入到购买列表"
        '
        'ButtonX10
        '
        Me.ButtonX10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX10.Location = New System.Drawing.Point(376, 11)
        Me.ButtonX10.Name = "ButtonX10"
        Me.ButtonX10.Size = New System.Drawing.Size(150, 21)
        Me.ButtonX10.TabIndex = 4
        Me.ButtonX10.Text = "手工选择商品"
        '
        'ButtonX9
        '
        Me.ButtonX9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX9.Location = New System.Drawing.Point(295, 11)
        Me.ButtonX9.Name = "ButtonX9"
        Me.ButtonX9.Size = New System.Drawing.Size(75, 21)
        Me.ButtonX9.TabIndex = 3
        Me.ButtonX9.Text = "扫码"
        '
        'DEAR_PRICE
        '
        Me.DEAR_PRICE.Border.Class = "TextBoxBorder"
        Me.DEAR_PRICE.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DEAR_PRICE.Location = New System.Drawing.Point(621, 41)
        Me.DEAR_PRICE.Name = "DEAR_PRICE"
        Me.DEAR_PRICE.Size = New System.Drawing.Size(64, 21)
        Me.DEAR_PRICE.TabIndex = 5
        Me.DEAR_PRICE.Text = "0.00"
        '
        'ZheKou1
        '
        Me.ZheKou1.Border.Class = "TextBoxBorder"
        Me.ZheKou1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ZheKou1.Location = New System.Drawing.Point(532, 40)
        Me.ZheKou1.Name = "ZheKou1"
        Me.ZheKou1.Size = New System.Drawing.Size(34, 21)
        Me.ZheKou1.TabIndex = 4
        '
        'ORIGINAL_PRICE
        '
        Me.ORIGINAL_PRICE.Border.Class = "TextBoxBorder"
        Me.ORIGINAL_PRICE.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ORIGINAL_PRICE.Location = New System.Drawing.Point(423, 40)
        Me.ORIGINAL_PRICE.Name = "ORIGINAL_PRICE"
        Me.ORIGINAL_PRICE.ReadOnly = True
        Me.ORIGINAL_PRICE.Size = New System.Drawing.Size(64, 21)
        Me.ORIGINAL_PRICE.TabIndex = 7
        Me.ORIGINAL_PRICE.Text = "0.00"
        '
        'PRODUCT_NAME
        '
        Me.PRODUCT_NAME.Border.Class = "TextBoxBorder"
        Me.PRODUCT_NAME.Location = New System.Drawing.Point(110, 40)
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.ReadOnly = True
        Me.PRODUCT_NAME.Size = New System.Drawing.Size(113, 21)
        Me.PRODUCT_NAME.TabIndex = 2
        '
        'PRODUCT_NO
        '
        Me.PRODUCT_NO.Border.Class = "TextBoxBorder"
        Me.PRODUCT_NO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PRODUCT_NO.Location = New System.Drawing.Point(109, 11)
        Me.PRODUCT_NO.MaxLength = 50
        Me.PRODUCT_NO.Name = "PRODUCT_NO"
        Me.PRODUCT_NO.Size = New System.Drawing.Size(176, 21)
        Me.PRODUCT_NO.TabIndex = 1
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(572, 44)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(53, 12)
        Me.Label68.TabIndex = 27
        Me.Label68.Text = "最终价："
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(493, 44)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(41, 12)
        Me.Label67.TabIndex = 27
        Me.Label67.Text = "折扣："
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(384, 44)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(41, 12)
        Me.Label66.TabIndex = 27
        Me.Label66.Text = "价格："
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(233, 44)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(65, 12)
        Me.Label65.TabIndex = 27
        Me.Label65.Text = "购买数量："
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(39, 44)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(65, 12)
        Me.Label64.TabIndex = 27
        Me.Label64.Text = "商品名称："
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(9, 13)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(95, 12)
        Me.Label63.TabIndex = 27
        Me.Label63.Text = "商品编号/条码："
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(364, 310)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(167, 35)
        Me.ButtonX1.TabIndex = 8
        Me.ButtonX1.Text = "关闭"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(180, 310)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(167, 35)
        Me.ButtonX2.TabIndex = 7
        Me.ButtonX2.Text = "确定"
        '
        'yingcang_total
        '
        Me.yingcang_total.Border.Class = "TextBoxBorder"
        Me.yingcang_total.Location = New System.Drawing.Point(7, 310)
        Me.yingcang_total.Name = "yingcang_total"
        Me.yingcang_total.ReadOnly = True
        Me.yingcang_total.Size = New System.Drawing.Size(57, 21)
        Me.yingcang_total.TabIndex = 33
        Me.yingcang_total.Text = "0.00"
        Me.yingcang_total.Visible = False
        '
        'tuihuanjifei1
        '
        Me.tuihuanjifei1.Border.Class = "TextBoxBorder"
        Me.tuihuanjifei1.Location = New System.Drawing.Point(70, 337)
        Me.tuihuanjifei1.Name = "tuihuanjifei1"
        Me.tuihuanjifei1.ReadOnly = True
        Me.tuihuanjifei1.Size = New System.Drawing.Size(57, 21)
        Me.tuihuanjifei1.TabIndex = 34
        Me.tuihuanjifei1.Text = "0.00"
        Me.tuihuanjifei1.Visible = False
        '
        'suliang_sum
        '
        Me.suliang_sum.Border.Class = "TextBoxBorder"
        Me.suliang_sum.Location = New System.Drawing.Point(7, 337)
        Me.suliang_sum.Name = "suliang_sum"
        Me.suliang_sum.ReadOnly = True
        Me.suliang_sum.Size = New System.Drawing.Size(57, 21)
        Me.suliang_sum.TabIndex = 35
        Me.suliang_sum.Text = "0.00"
        Me.suliang_sum.Visible = False
        '
        'Replacement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 356)
        Me.Controls.Add(Me.suliang_sum)
        Me.Controls.Add(Me.tuihuanjifei1)
        Me.Controls.Add(Me.yingcang_total)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(736, 394)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(736, 394)
        Me.Name = "Replacement"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "选择换货产品"
        Me.GroupPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelEx11.ResumeLayout(False)
        Me.PanelEx11.PerformLayout()
        CType(Me.BUY_COUNT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx11 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents BUY_COUNT As DevComponents.Editors.IntegerInput
    Friend WithEvents ButtonX11 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DEAR_PRICE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ZheKou1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ORIGINAL_PRICE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRODUCT_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PRODUCT_NO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents yingcang_total As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tuihuanjifei1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents suliang_sum As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxX3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents shifu1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents youhui1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents yingfu1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
End Class
