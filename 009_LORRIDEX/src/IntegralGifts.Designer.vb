<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IntegralGifts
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
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GIFTS_NO1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Bar_Code1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label2 = New System.Windows.Forms.Label
        Me.GIFTS_NAME1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.STOCK_NUM1 = New DevComponents.Editors.DoubleInput
        Me.GIFTS_PRICE1 = New DevComponents.Editors.DoubleInput
        Me.Exchange_Integral1 = New DevComponents.Editors.DoubleInput
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx
        Me.ProductSearch = New DevComponents.DotNetBar.ButtonX
        Me.GIFTS_N2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.礼品编号 = New System.Windows.Forms.ColumnHeader
        Me.礼品条码 = New System.Windows.Forms.ColumnHeader
        Me.礼品名称 = New System.Windows.Forms.ColumnHeader
        Me.价格 = New System.Windows.Forms.ColumnHeader
        Me.兑换积分 = New System.Windows.Forms.ColumnHeader
        Me.库存 = New System.Windows.Forms.ColumnHeader
        Me.GIFTS_ID1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.STOCK_NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GIFTS_PRICE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Exchange_Integral1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx12.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx6
        '
        Me.PanelEx6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.Controls.Add(Me.Label3)
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1020, 30)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = CType(0, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = CType(8, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(28, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(255, 14)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "当前操作：积分管理>积分换礼品设置"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.Controls.Add(Me.LabelX2)
        Me.PanelEx3.Location = New System.Drawing.Point(641, 393)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(362, 149)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 238
        '
        'LabelX2
        '
        Me.LabelX2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(33, 38)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(297, 74)
        Me.LabelX2.TabIndex = 236
        Me.LabelX2.Text = "提示：积分对换商品库存项,当对兑一件商品则自动减" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "少库存。"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.GIFTS_NO1)
        Me.PanelEx1.Controls.Add(Me.Bar_Code1)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.GIFTS_NAME1)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.STOCK_NUM1)
        Me.PanelEx1.Controls.Add(Me.GIFTS_PRICE1)
        Me.PanelEx1.Controls.Add(Me.Exchange_Integral1)
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label16)
        Me.PanelEx1.Controls.Add(Me.Label19)
        Me.PanelEx1.Location = New System.Drawing.Point(641, 39)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(362, 348)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 237
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(44, 199)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 242
        Me.Label5.Text = "库存："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 240
        Me.Label1.Text = "礼品条码："
        '
        'GIFTS_NO1
        '
        '
        '
        '
        Me.GIFTS_NO1.Border.Class = "TextBoxBorder"
        Me.GIFTS_NO1.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.GIFTS_NO1.Location = New System.Drawing.Point(96, 42)
        Me.GIFTS_NO1.MaxLength = 50
        Me.GIFTS_NO1.Name = "GIFTS_NO1"
        Me.GIFTS_NO1.Size = New System.Drawing.Size(243, 21)
        Me.GIFTS_NO1.TabIndex = 239
        '
        'Bar_Code1
        '
        '
        '
        '
        Me.Bar_Code1.Border.Class = "TextBoxBorder"
        Me.Bar_Code1.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.Bar_Code1.Location = New System.Drawing.Point(96, 73)
        Me.Bar_Code1.MaxLength = 50
        Me.Bar_Code1.Name = "Bar_Code1"
        Me.Bar_Code1.Size = New System.Drawing.Size(243, 21)
        Me.Bar_Code1.TabIndex = 239
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 238
        Me.Label2.Text = "礼品名称："
        '
        'GIFTS_NAME1
        '
        '
        '
        '
        Me.GIFTS_NAME1.Border.Class = "TextBoxBorder"
        Me.GIFTS_NAME1.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.GIFTS_NAME1.Location = New System.Drawing.Point(96, 103)
        Me.GIFTS_NAME1.MaxLength = 50
        Me.GIFTS_NAME1.Name = "GIFTS_NAME1"
        Me.GIFTS_NAME1.Size = New System.Drawing.Size(243, 21)
        Me.GIFTS_NAME1.TabIndex = 237
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(22, 273)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(98, 35)
        Me.ButtonX1.TabIndex = 232
        Me.ButtonX1.Text = "添加"
        '
        'STOCK_NUM1
        '
        Me.STOCK_NUM1.BackColor = System.Drawing.Color.DarkOrange
        '
        '
        '
        Me.STOCK_NUM1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.STOCK_NUM1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.STOCK_NUM1.Increment = 1.0R
        Me.STOCK_NUM1.Location = New System.Drawing.Point(96, 194)
        Me.STOCK_NUM1.Name = "STOCK_NUM1"
        Me.STOCK_NUM1.ShowUpDown = True
        Me.STOCK_NUM1.Size = New System.Drawing.Size(243, 21)
        Me.STOCK_NUM1.TabIndex = 204
        '
        'GIFTS_PRICE1
        '
        Me.GIFTS_PRICE1.BackColor = System.Drawing.Color.DarkOrange
        '
        '
        '
        Me.GIFTS_PRICE1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.GIFTS_PRICE1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.GIFTS_PRICE1.Increment = 1.0R
        Me.GIFTS_PRICE1.Location = New System.Drawing.Point(96, 133)
        Me.GIFTS_PRICE1.Name = "GIFTS_PRICE1"
        Me.GIFTS_PRICE1.ShowUpDown = True
        Me.GIFTS_PRICE1.Size = New System.Drawing.Size(243, 21)
        Me.GIFTS_PRICE1.TabIndex = 204
        '
        'Exchange_Integral1
        '
        Me.Exchange_Integral1.BackColor = System.Drawing.Color.DarkOrange
        '
        '
        '
        Me.Exchange_Integral1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Exchange_Integral1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Exchange_Integral1.Increment = 1.0R
        Me.Exchange_Integral1.Location = New System.Drawing.Point(96, 164)
        Me.Exchange_Integral1.Name = "Exchange_Integral1"
        Me.Exchange_Integral1.ShowUpDown = True
        Me.Exchange_Integral1.Size = New System.Drawing.Size(243, 21)
        Me.Exchange_Integral1.TabIndex = 204
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(241, 273)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(98, 35)
        Me.ButtonX3.TabIndex = 210
        Me.ButtonX3.Text = "删除"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(131, 273)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(98, 35)
        Me.ButtonX2.TabIndex = 211
        Me.ButtonX2.Text = "修改"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 224
        Me.Label4.Text = "礼品编号："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(43, 133)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 228
        Me.Label16.Text = "价格："
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 169)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 226
        Me.Label19.Text = "兑换积分："
        '
        'PanelEx12
        '
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.ButtonFace
        Me.PanelEx12.Controls.Add(Me.ProductSearch)
        Me.PanelEx12.Controls.Add(Me.GIFTS_N2)
        Me.PanelEx12.Controls.Add(Me.LabelX1)
        Me.PanelEx12.Location = New System.Drawing.Point(18, 39)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(617, 58)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.Silver
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 236
        '
        'ProductSearch
        '
        Me.ProductSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ProductSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ProductSearch.Location = New System.Drawing.Point(472, 17)
        Me.ProductSearch.Name = "ProductSearch"
        Me.ProductSearch.Size = New System.Drawing.Size(115, 23)
        Me.ProductSearch.TabIndex = 2
        Me.ProductSearch.Text = "查询礼品"
        '
        'GIFTS_N2
        '
        '
        '
        '
        Me.GIFTS_N2.Border.Class = "TextBoxBorder"
        Me.GIFTS_N2.Location = New System.Drawing.Point(152, 18)
        Me.GIFTS_N2.Name = "GIFTS_N2"
        Me.GIFTS_N2.Size = New System.Drawing.Size(313, 21)
        Me.GIFTS_N2.TabIndex = 1
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(16, 21)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(142, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "请输入礼品编号或名称："
        '
        'ListViewEx1
        '
        '
        '
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.礼品编号, Me.礼品条码, Me.礼品名称, Me.价格, Me.兑换积分, Me.库存})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(18, 103)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(617, 439)
        Me.ListViewEx1.TabIndex = 240
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        '礼品编号
        '
        Me.礼品编号.Text = "礼品编号"
        Me.礼品编号.Width = 100
        '
        '礼品条码
        '
        Me.礼品条码.Text = "礼品条码"
        Me.礼品条码.Width = 100
        '
        '礼品名称
        '
        Me.礼品名称.Text = "礼品名称"
        Me.礼品名称.Width = 100
        '
        '价格
        '
        Me.价格.Text = "价格"
        Me.价格.Width = 100
        '
        '兑换积分
        '
        Me.兑换积分.Text = "兑换积分"
        Me.兑换积分.Width = 100
        '
        '库存
        '
        Me.库存.Text = "库存"
        Me.库存.Width = 100
        '
        'GIFTS_ID1
        '
        '
        '
        '
        Me.GIFTS_ID1.Border.Class = "TextBoxBorder"
        Me.GIFTS_ID1.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.GIFTS_ID1.Location = New System.Drawing.Point(698, 557)
        Me.GIFTS_ID1.MaxLength = 50
        Me.GIFTS_ID1.Name = "GIFTS_ID1"
        Me.GIFTS_ID1.Size = New System.Drawing.Size(243, 21)
        Me.GIFTS_ID1.TabIndex = 239
        Me.GIFTS_ID1.Visible = False
        '
        'IntegralGifts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.ListViewEx1)
        Me.Controls.Add(Me.GIFTS_ID1)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx12)
        Me.Controls.Add(Me.PanelEx6)
        Me.Name = "IntegralGifts"
        Me.Size = New System.Drawing.Size(1020, 600)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.STOCK_NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GIFTS_PRICE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Exchange_Integral1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Bar_Code1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GIFTS_NAME1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PanelEx12 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ProductSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GIFTS_N2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents STOCK_NUM1 As DevComponents.Editors.DoubleInput
    Friend WithEvents GIFTS_PRICE1 As DevComponents.Editors.DoubleInput
    Friend WithEvents Exchange_Integral1 As DevComponents.Editors.DoubleInput
    Friend WithEvents GIFTS_NO1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents 礼品编号 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 礼品条码 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 礼品名称 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 价格 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 兑换积分 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 库存 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GIFTS_ID1 As DevComponents.DotNetBar.Controls.TextBoxX

End Class
