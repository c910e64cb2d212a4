<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommissionSetUp
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.deletechu = New DevComponents.DotNetBar.ButtonX()
        Me.SGRADE_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.NDISCOUNT_PERCENT = New DevComponents.Editors.DoubleInput()
        Me.zuizhongzhi1 = New DevComponents.Editors.DoubleInput()
        Me.cushizhi1 = New DevComponents.Editors.DoubleInput()
        Me.NGRADE_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Modifygai = New DevComponents.DotNetBar.ButtonX()
        Me.RGRADE_NAME = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.DISCOUNT_PERCENT = New DevComponents.Editors.DoubleInput()
        Me.zuizhongzhi = New DevComponents.Editors.DoubleInput()
        Me.cushizhi = New DevComponents.Editors.DoubleInput()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.newjian = New DevComponents.DotNetBar.ButtonX()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.xgpasssword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Openthebox1 = New System.Windows.Forms.RadioButton()
        Me.Openthebox2 = New System.Windows.Forms.RadioButton()
        Me.Openthebox3 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx2.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.PanelEx9.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        CType(Me.NDISCOUNT_PERCENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zuizhongzhi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cushizhi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx7.SuspendLayout()
        CType(Me.DISCOUNT_PERCENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zuizhongzhi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cushizhi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label15.Location = New System.Drawing.Point(28, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(240, 14)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "当前操作：系统设置>员工提成设置"
        '
        'PanelEx2
        '
        Me.PanelEx2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.Label15)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1020, 30)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 235
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.PanelEx9)
        Me.GroupPanel2.Controls.Add(Me.PanelEx8)
        Me.GroupPanel2.Controls.Add(Me.PanelEx7)
        Me.GroupPanel2.Controls.Add(Me.ListViewEx1)
        Me.GroupPanel2.Location = New System.Drawing.Point(19, 411)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(982, 226)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.TabIndex = 243
        Me.GroupPanel2.Text = "   商品按折扣提成设置"
        '
        'PanelEx9
        '
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx9.Controls.Add(Me.deletechu)
        Me.PanelEx9.Controls.Add(Me.SGRADE_NAME)
        Me.PanelEx9.Controls.Add(Me.Label29)
        Me.PanelEx9.Location = New System.Drawing.Point(265, 160)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(704, 36)
        Me.PanelEx9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx9.Style.BorderColor.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.TabIndex = 244
        '
        'deletechu
        '
        Me.deletechu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.deletechu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.deletechu.Location = New System.Drawing.Point(461, 6)
        Me.deletechu.Name = "deletechu"
        Me.deletechu.Size = New System.Drawing.Size(106, 23)
        Me.deletechu.TabIndex = 10
        Me.deletechu.Text = "删除范围"
        '
        'SGRADE_NAME
        '
        '
        '
        '
        Me.SGRADE_NAME.Border.Class = "TextBoxBorder"
        Me.SGRADE_NAME.Location = New System.Drawing.Point(185, 8)
        Me.SGRADE_NAME.Name = "SGRADE_NAME"
        Me.SGRADE_NAME.ReadOnly = True
        Me.SGRADE_NAME.Size = New System.Drawing.Size(267, 21)
        Me.SGRADE_NAME.TabIndex = 9
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(85, 13)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 12)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "被选中提成范围："
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.Controls.Add(Me.NDISCOUNT_PERCENT)
        Me.PanelEx8.Controls.Add(Me.zuizhongzhi1)
        Me.PanelEx8.Controls.Add(Me.cushizhi1)
        Me.PanelEx8.Controls.Add(Me.NGRADE_NAME)
        Me.PanelEx8.Controls.Add(Me.Label24)
        Me.PanelEx8.Controls.Add(Me.Label25)
        Me.PanelEx8.Controls.Add(Me.Label26)
        Me.PanelEx8.Controls.Add(Me.Label27)
        Me.PanelEx8.Controls.Add(Me.Modifygai)
        Me.PanelEx8.Controls.Add(Me.RGRADE_NAME)
        Me.PanelEx8.Controls.Add(Me.Label30)
        Me.PanelEx8.Controls.Add(Me.Label31)
        Me.PanelEx8.Controls.Add(Me.Label32)
        Me.PanelEx8.Location = New System.Drawing.Point(265, 74)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(704, 83)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 243
        '
        'NDISCOUNT_PERCENT
        '
        Me.NDISCOUNT_PERCENT.AllowEmptyState = False
        '
        '
        '
        Me.NDISCOUNT_PERCENT.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.NDISCOUNT_PERCENT.DisplayFormat = "0.00"
        Me.NDISCOUNT_PERCENT.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NDISCOUNT_PERCENT.Increment = 1.0R
        Me.NDISCOUNT_PERCENT.Location = New System.Drawing.Point(103, 58)
        Me.NDISCOUNT_PERCENT.MaxValue = 1.0R
        Me.NDISCOUNT_PERCENT.MinValue = 0.0R
        Me.NDISCOUNT_PERCENT.Name = "NDISCOUNT_PERCENT"
        Me.NDISCOUNT_PERCENT.ShowUpDown = True
        Me.NDISCOUNT_PERCENT.Size = New System.Drawing.Size(256, 21)
        Me.NDISCOUNT_PERCENT.TabIndex = 240
        Me.NDISCOUNT_PERCENT.Value = 1.0R
        '
        'zuizhongzhi1
        '
        '
        '
        '
        Me.zuizhongzhi1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.zuizhongzhi1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.zuizhongzhi1.Increment = 1.0R
        Me.zuizhongzhi1.Location = New System.Drawing.Point(450, 32)
        Me.zuizhongzhi1.MinValue = 0.0R
        Me.zuizhongzhi1.Name = "zuizhongzhi1"
        Me.zuizhongzhi1.ShowUpDown = True
        Me.zuizhongzhi1.Size = New System.Drawing.Size(120, 21)
        Me.zuizhongzhi1.TabIndex = 239
        '
        'cushizhi1
        '
        '
        '
        '
        Me.cushizhi1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.cushizhi1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cushizhi1.Increment = 1.0R
        Me.cushizhi1.Location = New System.Drawing.Point(103, 32)
        Me.cushizhi1.MinValue = 0.0R
        Me.cushizhi1.Name = "cushizhi1"
        Me.cushizhi1.ShowUpDown = True
        Me.cushizhi1.Size = New System.Drawing.Size(116, 21)
        Me.cushizhi1.TabIndex = 238
        '
        'NGRADE_NAME
        '
        '
        '
        '
        Me.NGRADE_NAME.Border.Class = "TextBoxBorder"
        Me.NGRADE_NAME.Location = New System.Drawing.Point(450, 7)
        Me.NGRADE_NAME.MaxLength = 50
        Me.NGRADE_NAME.Name = "NGRADE_NAME"
        Me.NGRADE_NAME.ReadOnly = True
        Me.NGRADE_NAME.Size = New System.Drawing.Size(120, 21)
        Me.NGRADE_NAME.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(374, 38)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 12)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "(小于等于)<="
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(224, 38)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 12)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "<(大于等于)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label26.Location = New System.Drawing.Point(296, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 14)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "商品总金额"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(28, 36)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(77, 12)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "修改后范围："
        '
        'Modifygai
        '
        Me.Modifygai.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Modifygai.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Modifygai.Location = New System.Drawing.Point(594, 5)
        Me.Modifygai.Name = "Modifygai"
        Me.Modifygai.Size = New System.Drawing.Size(83, 71)
        Me.Modifygai.TabIndex = 8
        Me.Modifygai.Text = "修改范围"
        '
        'RGRADE_NAME
        '
        '
        '
        '
        Me.RGRADE_NAME.Border.Class = "TextBoxBorder"
        Me.RGRADE_NAME.Location = New System.Drawing.Point(103, 5)
        Me.RGRADE_NAME.Name = "RGRADE_NAME"
        Me.RGRADE_NAME.ReadOnly = True
        Me.RGRADE_NAME.Size = New System.Drawing.Size(256, 21)
        Me.RGRADE_NAME.TabIndex = 4
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(63, 64)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 12)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "折扣："
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(27, 10)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 12)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "原提成范围："
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(409, 12)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 12)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "折扣："
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.Controls.Add(Me.DISCOUNT_PERCENT)
        Me.PanelEx7.Controls.Add(Me.zuizhongzhi)
        Me.PanelEx7.Controls.Add(Me.cushizhi)
        Me.PanelEx7.Controls.Add(Me.Label14)
        Me.PanelEx7.Controls.Add(Me.Label13)
        Me.PanelEx7.Controls.Add(Me.Label16)
        Me.PanelEx7.Controls.Add(Me.Label17)
        Me.PanelEx7.Controls.Add(Me.newjian)
        Me.PanelEx7.Controls.Add(Me.Label21)
        Me.PanelEx7.Controls.Add(Me.Label22)
        Me.PanelEx7.Location = New System.Drawing.Point(265, 8)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(704, 63)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 242
        '
        'DISCOUNT_PERCENT
        '
        Me.DISCOUNT_PERCENT.AllowEmptyState = False
        '
        '
        '
        Me.DISCOUNT_PERCENT.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DISCOUNT_PERCENT.DisplayFormat = "0.00"
        Me.DISCOUNT_PERCENT.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DISCOUNT_PERCENT.Increment = 1.0R
        Me.DISCOUNT_PERCENT.Location = New System.Drawing.Point(92, 37)
        Me.DISCOUNT_PERCENT.MaxValue = 1.0R
        Me.DISCOUNT_PERCENT.MinValue = 0.0R
        Me.DISCOUNT_PERCENT.Name = "DISCOUNT_PERCENT"
        Me.DISCOUNT_PERCENT.ShowUpDown = True
        Me.DISCOUNT_PERCENT.Size = New System.Drawing.Size(267, 21)
        Me.DISCOUNT_PERCENT.TabIndex = 239
        Me.DISCOUNT_PERCENT.Value = 1.0R
        '
        'zuizhongzhi
        '
        '
        '
        '
        Me.zuizhongzhi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.zuizhongzhi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.zuizhongzhi.Increment = 1.0R
        Me.zuizhongzhi.Location = New System.Drawing.Point(449, 10)
        Me.zuizhongzhi.MinValue = 0.0R
        Me.zuizhongzhi.Name = "zuizhongzhi"
        Me.zuizhongzhi.ShowUpDown = True
        Me.zuizhongzhi.Size = New System.Drawing.Size(120, 21)
        Me.zuizhongzhi.TabIndex = 238
        '
        'cushizhi
        '
        '
        '
        '
        Me.cushizhi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.cushizhi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cushizhi.Increment = 1.0R
        Me.cushizhi.Location = New System.Drawing.Point(92, 10)
        Me.cushizhi.MinValue = 0.0R
        Me.cushizhi.Name = "cushizhi"
        Me.cushizhi.ShowUpDown = True
        Me.cushizhi.Size = New System.Drawing.Size(120, 21)
        Me.cushizhi.TabIndex = 237
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(366, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "(小于等于)<="
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(365, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "提示：如0.6表示6折"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(218, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "<(大于等于)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(289, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 14)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "商品总金额"
        '
        'newjian
        '
        Me.newjian.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.newjian.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.newjian.Location = New System.Drawing.Point(594, 10)
        Me.newjian.Name = "newjian"
        Me.newjian.Size = New System.Drawing.Size(83, 43)
        Me.newjian.TabIndex = 3
        Me.newjian.Text = "新建范围"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(49, 41)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "折扣："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(26, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 12)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "提成范围："
        '
        'ListViewEx1
        '
        '
        '
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(9, 8)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(251, 188)
        Me.ListViewEx1.TabIndex = 241
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "提成范围"
        Me.ColumnHeader1.Width = 165
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "折扣"
        '
        'TextBoxX1
        '
        '
        '
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Location = New System.Drawing.Point(19, 629)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxX1.TabIndex = 244
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelEx5.Controls.Add(Me.xgpasssword)
        Me.PanelEx5.Controls.Add(Me.Label9)
        Me.PanelEx5.Controls.Add(Me.Label10)
        Me.PanelEx5.Location = New System.Drawing.Point(511, 277)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(480, 87)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 247
        '
        'xgpasssword
        '
        '
        '
        '
        Me.xgpasssword.Border.Class = "TextBoxBorder"
        Me.xgpasssword.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.xgpasssword.Location = New System.Drawing.Point(140, 41)
        Me.xgpasssword.MaxLength = 60
        Me.xgpasssword.Name = "xgpasssword"
        Me.xgpasssword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.xgpasssword.Size = New System.Drawing.Size(249, 21)
        Me.xgpasssword.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(135, 12)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "四、设置修改提成密码"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(37, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 12)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "请输入修改密码："
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelEx4.Controls.Add(Me.Panel10)
        Me.PanelEx4.Controls.Add(Me.Label18)
        Me.PanelEx4.Controls.Add(Me.RadioButton13)
        Me.PanelEx4.Controls.Add(Me.Panel8)
        Me.PanelEx4.Controls.Add(Me.Label8)
        Me.PanelEx4.Controls.Add(Me.Panel7)
        Me.PanelEx4.Controls.Add(Me.Label7)
        Me.PanelEx4.Controls.Add(Me.Panel4)
        Me.PanelEx4.Controls.Add(Me.Panel6)
        Me.PanelEx4.Controls.Add(Me.Label5)
        Me.PanelEx4.Controls.Add(Me.Label20)
        Me.PanelEx4.Controls.Add(Me.Label19)
        Me.PanelEx4.Controls.Add(Me.Panel5)
        Me.PanelEx4.Location = New System.Drawing.Point(511, 59)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(480, 221)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 246
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton20)
        Me.Panel10.Controls.Add(Me.RadioButton21)
        Me.Panel10.Location = New System.Drawing.Point(291, 141)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(98, 21)
        Me.Panel10.TabIndex = 31
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton20.TabIndex = 9
        Me.RadioButton20.Tag = "Y"
        Me.RadioButton20.Text = "是"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Checked = True
        Me.RadioButton21.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton21.TabIndex = 10
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "N"
        Me.RadioButton21.Text = "否"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(26, 147)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(203, 12)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "3、是否对服务消费进行多员工提成？"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.RadioButton16)
        Me.Panel8.Controls.Add(Me.RadioButton17)
        Me.Panel8.Location = New System.Drawing.Point(290, 192)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(98, 21)
        Me.Panel8.TabIndex = 29
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton16.TabIndex = 9
        Me.RadioButton16.Tag = "Y"
        Me.RadioButton16.Text = "是"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Checked = True
        Me.RadioButton17.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton17.TabIndex = 10
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "N"
        Me.RadioButton17.Text = "否"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(25, 197)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(167, 12)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "5、是否对手工结算进行提成？"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RadioButton14)
        Me.Panel7.Controls.Add(Me.RadioButton15)
        Me.Panel7.Location = New System.Drawing.Point(291, 167)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(98, 21)
        Me.Panel7.TabIndex = 27
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton14.TabIndex = 9
        Me.RadioButton14.Tag = "Y"
        Me.RadioButton14.Text = "是"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Checked = True
        Me.RadioButton15.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton15.TabIndex = 10
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "N"
        Me.RadioButton15.Text = "否"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(26, 172)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(167, 12)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "4、是否对服务消费进行提成？"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton7)
        Me.Panel4.Controls.Add(Me.RadioButton8)
        Me.Panel4.Location = New System.Drawing.Point(45, 81)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(344, 57)
        Me.Panel4.TabIndex = 26
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Location = New System.Drawing.Point(3, 7)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(197, 16)
        Me.RadioButton7.TabIndex = 9
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "1"
        Me.RadioButton7.Text = "1、按商品入库时设置提成来提成"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(3, 31)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(221, 16)
        Me.RadioButton8.TabIndex = 10
        Me.RadioButton8.Tag = "2"
        Me.RadioButton8.Text = "2、按员工建档时设置提成来进行提成"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Checked = True
        Me.RadioButton13.Location = New System.Drawing.Point(340, 81)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton13.TabIndex = 11
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "3"
        Me.RadioButton13.Text = "3、都不进行提成"
        Me.RadioButton13.UseVisualStyleBackColor = True
        Me.RadioButton13.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton3)
        Me.Panel6.Controls.Add(Me.RadioButton4)
        Me.Panel6.Location = New System.Drawing.Point(291, 52)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(98, 21)
        Me.Panel6.TabIndex = 7
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton3.TabIndex = 9
        Me.RadioButton3.Tag = "Y"
        Me.RadioButton3.Text = "是"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton4.TabIndex = 10
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "N"
        Me.RadioButton4.Text = "否"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(25, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "三、会员消费提成设置"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(25, 37)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(179, 12)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "1、对商品消费是否多员工提成？"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(26, 58)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "2、商品提成设置"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RadioButton2)
        Me.Panel5.Controls.Add(Me.RadioButton1)
        Me.Panel5.Location = New System.Drawing.Point(291, 30)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(98, 21)
        Me.Panel5.TabIndex = 7
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton2.TabIndex = 9
        Me.RadioButton2.Tag = "Y"
        Me.RadioButton2.Text = "是"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 10
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "N"
        Me.RadioButton1.Text = "否"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelEx6.Controls.Add(Me.LabelX1)
        Me.PanelEx6.Controls.Add(Me.Panel9)
        Me.PanelEx6.Controls.Add(Me.Label12)
        Me.PanelEx6.Controls.Add(Me.Label11)
        Me.PanelEx6.Location = New System.Drawing.Point(31, 277)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(482, 87)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 248
        '
        'LabelX1
        '
        Me.LabelX1.ForeColor = System.Drawing.Color.Red
        Me.LabelX1.Location = New System.Drawing.Point(11, 57)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(463, 23)
        Me.LabelX1.TabIndex = 32
        Me.LabelX1.Text = "提示：该设置影响商品提成方式，如选是则所有商品消费将只按设置的折扣来计算！"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RadioButton18)
        Me.Panel9.Controls.Add(Me.RadioButton19)
        Me.Panel9.Location = New System.Drawing.Point(293, 33)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(98, 21)
        Me.Panel9.TabIndex = 31
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton18.TabIndex = 9
        Me.RadioButton18.Tag = "Y"
        Me.RadioButton18.Text = "是"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Checked = True
        Me.RadioButton19.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton19.TabIndex = 10
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "N"
        Me.RadioButton19.Text = "否"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(28, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 12)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "1、商品是否按照折扣来提成？"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(109, 12)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "二、商品提成分类"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelEx1.Controls.Add(Me.Panel3)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Panel2)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.Panel12)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.Panel1)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Location = New System.Drawing.Point(31, 59)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(482, 221)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 245
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton11)
        Me.Panel3.Controls.Add(Me.RadioButton12)
        Me.Panel3.Location = New System.Drawing.Point(291, 176)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(98, 21)
        Me.Panel3.TabIndex = 29
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton11.TabIndex = 9
        Me.RadioButton11.Tag = "Y"
        Me.RadioButton11.Text = "是"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Checked = True
        Me.RadioButton12.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton12.TabIndex = 10
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "N"
        Me.RadioButton12.Text = "否"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 179)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 12)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "4、是否对充项目进行提成？"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton9)
        Me.Panel2.Controls.Add(Me.RadioButton10)
        Me.Panel2.Location = New System.Drawing.Point(291, 151)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(98, 21)
        Me.Panel2.TabIndex = 27
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton9.TabIndex = 9
        Me.RadioButton9.Tag = "Y"
        Me.RadioButton9.Text = "是"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton10.TabIndex = 10
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "N"
        Me.RadioButton10.Text = "否"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(179, 12)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "3、是否对充积分金额进行提成？"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Openthebox1)
        Me.Panel12.Controls.Add(Me.Openthebox2)
        Me.Panel12.Controls.Add(Me.Openthebox3)
        Me.Panel12.Location = New System.Drawing.Point(45, 77)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(344, 66)
        Me.Panel12.TabIndex = 25
        '
        'Openthebox1
        '
        Me.Openthebox1.AutoSize = True
        Me.Openthebox1.Location = New System.Drawing.Point(3, 3)
        Me.Openthebox1.Name = "Openthebox1"
        Me.Openthebox1.Size = New System.Drawing.Size(161, 16)
        Me.Openthebox1.TabIndex = 9
        Me.Openthebox1.Tag = "1"
        Me.Openthebox1.Text = "1、充值时对欠款进行提成"
        Me.Openthebox1.UseVisualStyleBackColor = True
        '
        'Openthebox2
        '
        Me.Openthebox2.AutoSize = True
        Me.Openthebox2.Location = New System.Drawing.Point(3, 25)
        Me.Openthebox2.Name = "Openthebox2"
        Me.Openthebox2.Size = New System.Drawing.Size(149, 16)
        Me.Openthebox2.TabIndex = 10
        Me.Openthebox2.Tag = "2"
        Me.Openthebox2.Text = "2、对支付欠款进行提成"
        Me.Openthebox2.UseVisualStyleBackColor = True
        '
        'Openthebox3
        '
        Me.Openthebox3.AutoSize = True
        Me.Openthebox3.Checked = True
        Me.Openthebox3.Location = New System.Drawing.Point(3, 47)
        Me.Openthebox3.Name = "Openthebox3"
        Me.Openthebox3.Size = New System.Drawing.Size(113, 16)
        Me.Openthebox3.TabIndex = 11
        Me.Openthebox3.TabStop = True
        Me.Openthebox3.Tag = "3"
        Me.Openthebox3.Text = "3、都不进行提成"
        Me.Openthebox3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 12)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "2、客户欠款提成设置"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton5)
        Me.Panel1.Controls.Add(Me.RadioButton6)
        Me.Panel1.Location = New System.Drawing.Point(291, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(98, 21)
        Me.Panel1.TabIndex = 7
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton5.TabIndex = 9
        Me.RadioButton5.Tag = "Y"
        Me.RadioButton5.Text = "是"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(55, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton6.TabIndex = 10
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "N"
        Me.RadioButton6.Text = "否"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(215, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "1、充值时是否对充卡内金额进行提成？"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "一、充值提成设置"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.ButtonX2)
        Me.GroupPanel1.Location = New System.Drawing.Point(19, 35)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(982, 370)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabIndex = 249
        Me.GroupPanel1.Text = "提成设置"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(763, 314)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(152, 28)
        Me.ButtonX2.TabIndex = 239
        Me.ButtonX2.Text = "保存设置"
        '
        'CommissionSetUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.PanelEx5)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.PanelEx6)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.TextBoxX1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Name = "CommissionSetUp"
        Me.Size = New System.Drawing.Size(1020, 660)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.PanelEx9.ResumeLayout(False)
        Me.PanelEx9.PerformLayout()
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx8.PerformLayout()
        CType(Me.NDISCOUNT_PERCENT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zuizhongzhi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cushizhi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        CType(Me.DISCOUNT_PERCENT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zuizhongzhi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cushizhi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents PanelEx9 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents deletechu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SGRADE_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents zuizhongzhi1 As DevComponents.Editors.DoubleInput
    Friend WithEvents cushizhi1 As DevComponents.Editors.DoubleInput
    Friend WithEvents NGRADE_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Modifygai As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RGRADE_NAME As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents zuizhongzhi As DevComponents.Editors.DoubleInput
    Friend WithEvents cushizhi As DevComponents.Editors.DoubleInput
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents newjian As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NDISCOUNT_PERCENT As DevComponents.Editors.DoubleInput
    Friend WithEvents DISCOUNT_PERCENT As DevComponents.Editors.DoubleInput
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents xgpasssword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Openthebox1 As System.Windows.Forms.RadioButton
    Friend WithEvents Openthebox2 As System.Windows.Forms.RadioButton
    Friend WithEvents Openthebox3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX

End Class
