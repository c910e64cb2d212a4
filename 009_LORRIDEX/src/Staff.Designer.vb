Partial Class Staff
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.Label10 = New System.Windows.Forms.Label
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.DoubleInput3 = New DevComponents.Editors.DoubleInput
        Me.Label28 = New System.Windows.Forms.Label
        Me.DoubleInput2 = New DevComponents.Editors.DoubleInput
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.DoubleInput1 = New DevComponents.Editors.DoubleInput
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.DoubleInput4 = New DevComponents.Editors.DoubleInput
        Me.Label29 = New System.Windows.Forms.Label
        Me.DoubleInput5 = New DevComponents.Editors.DoubleInput
        Me.Label26 = New System.Windows.Forms.Label
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.Amount_1 = New DevComponents.Editors.DoubleInput
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.zhiwu_GRADE_ID = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.gongzi = New DevComponents.Editors.DoubleInput
        Me.jingdian = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Date_of_birth = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.REMARKS_FIELD = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.EMPLOYEE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.xingbie = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem8 = New DevComponents.Editors.ComboItem
        Me.ComboItem9 = New DevComponents.Editors.ComboItem
        Me.ComboItem10 = New DevComponents.Editors.ComboItem
        Me.Label6 = New System.Windows.Forms.Label
        Me.Contact_Address = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.tongxin = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label14 = New System.Windows.Forms.Label
        Me.E_mail = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label16 = New System.Windows.Forms.Label
        Me.tel_FIELD = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label9 = New System.Windows.Forms.Label
        Me.xingming = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label2 = New System.Windows.Forms.Label
        Me.id_1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label25 = New System.Windows.Forms.Label
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.员工编号 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.员工姓名 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.联系电话 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.tishi = New System.Windows.Forms.Label
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        CType(Me.DoubleInput3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.DoubleInput4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoubleInput5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Amount_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.gongzi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.jingdian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Date_of_birth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx6
        '
        Me.PanelEx6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.Controls.Add(Me.PanelEx2)
        Me.PanelEx6.Controls.Add(Me.Label4)
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1020, 30)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.LightGray
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 126
        '
        'PanelEx2
        '
        Me.PanelEx2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.tishi)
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
        Me.PanelEx2.TabIndex = 234
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label15.Location = New System.Drawing.Point(28, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(210, 14)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "当前操作：人事管理>员工建档"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(28, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(210, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "当前操作：员工管理>员工资料"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.Controls.Add(Me.ButtonX4)
        Me.PanelEx3.Controls.Add(Me.Label10)
        Me.PanelEx3.Controls.Add(Me.ButtonX1)
        Me.PanelEx3.Controls.Add(Me.ButtonX3)
        Me.PanelEx3.Controls.Add(Me.ButtonX2)
        Me.PanelEx3.Location = New System.Drawing.Point(321, 514)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(671, 78)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 237
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX4.Location = New System.Drawing.Point(32, 36)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(133, 32)
        Me.ButtonX4.TabIndex = 235
        Me.ButtonX4.Text = "新建员工"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(30, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(389, 12)
        Me.Label10.TabIndex = 234
        Me.Label10.Text = "员工编号一旦建立，不能被修改；如果修要修改，可以先删除，再新建。"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(189, 36)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(133, 32)
        Me.ButtonX1.TabIndex = 232
        Me.ButtonX1.Text = "保存修改"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX3.Location = New System.Drawing.Point(505, 36)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(133, 32)
        Me.ButtonX3.TabIndex = 210
        Me.ButtonX3.Text = "删除员工"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(346, 36)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(133, 32)
        Me.ButtonX2.TabIndex = 211
        Me.ButtonX2.Text = "修改员工"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.GroupPanel3)
        Me.PanelEx1.Controls.Add(Me.GroupPanel2)
        Me.PanelEx1.Controls.Add(Me.GroupPanel1)
        Me.PanelEx1.Controls.Add(Me.Label25)
        Me.PanelEx1.Location = New System.Drawing.Point(321, 42)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(671, 467)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.LightGray
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 236
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.DoubleInput3)
        Me.GroupPanel3.Controls.Add(Me.Label28)
        Me.GroupPanel3.Controls.Add(Me.DoubleInput2)
        Me.GroupPanel3.Controls.Add(Me.Label12)
        Me.GroupPanel3.Controls.Add(Me.Label22)
        Me.GroupPanel3.Controls.Add(Me.RadioButton4)
        Me.GroupPanel3.Controls.Add(Me.RadioButton8)
        Me.GroupPanel3.Controls.Add(Me.DoubleInput1)
        Me.GroupPanel3.Controls.Add(Me.RadioButton5)
        Me.GroupPanel3.Controls.Add(Me.RadioButton6)
        Me.GroupPanel3.Controls.Add(Me.Label20)
        Me.GroupPanel3.Controls.Add(Me.Label21)
        Me.GroupPanel3.Controls.Add(Me.Label27)
        Me.GroupPanel3.Location = New System.Drawing.Point(13, 356)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(643, 105)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.TabIndex = 241
        Me.GroupPanel3.Text = "消费提成设置"
        '
        'DoubleInput3
        '
        Me.DoubleInput3.AllowEmptyState = False
        Me.DoubleInput3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput3.Increment = 1
        Me.DoubleInput3.Location = New System.Drawing.Point(233, 31)
        Me.DoubleInput3.MaxValue = 99999999
        Me.DoubleInput3.MinValue = 0
        Me.DoubleInput3.Name = "DoubleInput3"
        Me.DoubleInput3.Size = New System.Drawing.Size(69, 21)
        Me.DoubleInput3.TabIndex = 239
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(169, 35)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 12)
        Me.Label28.TabIndex = 238
        Me.Label28.Text = "提成比例："
        '
        'DoubleInput2
        '
        Me.DoubleInput2.AllowEmptyState = False
        Me.DoubleInput2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput2.Increment = 1
        Me.DoubleInput2.Location = New System.Drawing.Point(80, 31)
        Me.DoubleInput2.MaxValue = 99999999
        Me.DoubleInput2.MinValue = 0
        Me.DoubleInput2.Name = "DoubleInput2"
        Me.DoubleInput2.Size = New System.Drawing.Size(87, 21)
        Me.DoubleInput2.TabIndex = 239
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(346, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 12)
        Me.Label12.TabIndex = 243
        Me.Label12.Text = "超出部分按阶级提成"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(18, 59)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(437, 12)
        Me.Label22.TabIndex = 241
        Me.Label22.Text = "帮助：如果要知道分阶段提成与固定提成+超出部分按阶段提成区别及解释请单击!"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(348, 8)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(185, 16)
        Me.RadioButton4.TabIndex = 242
        Me.RadioButton4.Text = "固定提成+超出部分按阶段提成"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(239, 8)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton8.TabIndex = 241
        Me.RadioButton8.Text = "分阶段提成"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'DoubleInput1
        '
        Me.DoubleInput1.AllowEmptyState = False
        Me.DoubleInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput1.Increment = 1
        Me.DoubleInput1.Location = New System.Drawing.Point(80, 30)
        Me.DoubleInput1.MaxValue = 99999999
        Me.DoubleInput1.MinValue = 0
        Me.DoubleInput1.Name = "DoubleInput1"
        Me.DoubleInput1.Size = New System.Drawing.Size(222, 21)
        Me.DoubleInput1.TabIndex = 238
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(131, 8)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton5.TabIndex = 237
        Me.RadioButton5.Text = "按金额提成"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(20, 8)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton6.TabIndex = 236
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "按比例提成"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.Location = New System.Drawing.Point(302, 31)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 19)
        Me.Label20.TabIndex = 235
        Me.Label20.Text = "%"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(17, 35)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 235
        Me.Label21.Text = "提成比例："
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label27.Location = New System.Drawing.Point(326, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 16)
        Me.Label27.TabIndex = 244
        Me.Label27.Text = "+ "
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.DoubleInput4)
        Me.GroupPanel2.Controls.Add(Me.Label29)
        Me.GroupPanel2.Controls.Add(Me.DoubleInput5)
        Me.GroupPanel2.Controls.Add(Me.Label26)
        Me.GroupPanel2.Controls.Add(Me.RadioButton7)
        Me.GroupPanel2.Controls.Add(Me.RadioButton3)
        Me.GroupPanel2.Controls.Add(Me.Amount_1)
        Me.GroupPanel2.Controls.Add(Me.RadioButton2)
        Me.GroupPanel2.Controls.Add(Me.Label19)
        Me.GroupPanel2.Controls.Add(Me.RadioButton1)
        Me.GroupPanel2.Controls.Add(Me.Label13)
        Me.GroupPanel2.Controls.Add(Me.Label24)
        Me.GroupPanel2.Controls.Add(Me.Label23)
        Me.GroupPanel2.Location = New System.Drawing.Point(13, 249)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(643, 100)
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
        Me.GroupPanel2.TabIndex = 240
        Me.GroupPanel2.Text = "充值提成设置"
        '
        'DoubleInput4
        '
        Me.DoubleInput4.AllowEmptyState = False
        Me.DoubleInput4.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput4.Increment = 1
        Me.DoubleInput4.Location = New System.Drawing.Point(232, 29)
        Me.DoubleInput4.MaxValue = 99999999
        Me.DoubleInput4.MinValue = 0
        Me.DoubleInput4.Name = "DoubleInput4"
        Me.DoubleInput4.Size = New System.Drawing.Size(69, 21)
        Me.DoubleInput4.TabIndex = 247
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(169, 33)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 12)
        Me.Label29.TabIndex = 245
        Me.Label29.Text = "提成比例："
        '
        'DoubleInput5
        '
        Me.DoubleInput5.AllowEmptyState = False
        Me.DoubleInput5.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DoubleInput5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DoubleInput5.Increment = 1
        Me.DoubleInput5.Location = New System.Drawing.Point(80, 29)
        Me.DoubleInput5.MaxValue = 99999999
        Me.DoubleInput5.MinValue = 0
        Me.DoubleInput5.Name = "DoubleInput5"
        Me.DoubleInput5.Size = New System.Drawing.Size(87, 21)
        Me.DoubleInput5.TabIndex = 246
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(346, 33)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(113, 12)
        Me.Label26.TabIndex = 244
        Me.Label26.Text = "超出部分按阶级提成"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(345, 6)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(185, 16)
        Me.RadioButton7.TabIndex = 240
        Me.RadioButton7.Text = "固定提成+超出部分按阶段提成"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(239, 6)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton3.TabIndex = 239
        Me.RadioButton3.Text = "分阶段提成"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Amount_1
        '
        Me.Amount_1.AllowEmptyState = False
        Me.Amount_1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Amount_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Amount_1.Increment = 1
        Me.Amount_1.Location = New System.Drawing.Point(80, 28)
        Me.Amount_1.MaxValue = 99999999
        Me.Amount_1.MinValue = 0
        Me.Amount_1.Name = "Amount_1"
        Me.Amount_1.Size = New System.Drawing.Size(222, 21)
        Me.Amount_1.TabIndex = 238
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(129, 6)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton2.TabIndex = 237
        Me.RadioButton2.Text = "按金额提成"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(17, 57)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(389, 12)
        Me.Label19.TabIndex = 234
        Me.Label19.Text = "设置充值提成则对充值金额、充值服务金额、充积分金额同时按该提成。"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(20, 6)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton1.TabIndex = 236
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "按比例提成"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(302, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 19)
        Me.Label13.TabIndex = 235
        Me.Label13.Text = "%"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(17, 33)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 12)
        Me.Label24.TabIndex = 235
        Me.Label24.Text = "提成比例："
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label23.Location = New System.Drawing.Point(327, 29)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 16)
        Me.Label23.TabIndex = 244
        Me.Label23.Text = "+ "
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.zhiwu_GRADE_ID)
        Me.GroupPanel1.Controls.Add(Me.gongzi)
        Me.GroupPanel1.Controls.Add(Me.jingdian)
        Me.GroupPanel1.Controls.Add(Me.Label5)
        Me.GroupPanel1.Controls.Add(Me.Label3)
        Me.GroupPanel1.Controls.Add(Me.Label7)
        Me.GroupPanel1.Controls.Add(Me.Date_of_birth)
        Me.GroupPanel1.Controls.Add(Me.REMARKS_FIELD)
        Me.GroupPanel1.Controls.Add(Me.Label18)
        Me.GroupPanel1.Controls.Add(Me.Label1)
        Me.GroupPanel1.Controls.Add(Me.Label11)
        Me.GroupPanel1.Controls.Add(Me.Label17)
        Me.GroupPanel1.Controls.Add(Me.Label8)
        Me.GroupPanel1.Controls.Add(Me.EMPLOYEE)
        Me.GroupPanel1.Controls.Add(Me.xingbie)
        Me.GroupPanel1.Controls.Add(Me.Label6)
        Me.GroupPanel1.Controls.Add(Me.Contact_Address)
        Me.GroupPanel1.Controls.Add(Me.tongxin)
        Me.GroupPanel1.Controls.Add(Me.Label14)
        Me.GroupPanel1.Controls.Add(Me.E_mail)
        Me.GroupPanel1.Controls.Add(Me.Label16)
        Me.GroupPanel1.Controls.Add(Me.tel_FIELD)
        Me.GroupPanel1.Controls.Add(Me.Label9)
        Me.GroupPanel1.Controls.Add(Me.xingming)
        Me.GroupPanel1.Controls.Add(Me.Label2)
        Me.GroupPanel1.Controls.Add(Me.id_1)
        Me.GroupPanel1.Location = New System.Drawing.Point(13, 6)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(643, 237)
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
        Me.GroupPanel1.TabIndex = 239
        Me.GroupPanel1.Text = "基本设置"
        '
        'zhiwu_GRADE_ID
        '
        Me.zhiwu_GRADE_ID.DisplayMember = "Text"
        Me.zhiwu_GRADE_ID.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.zhiwu_GRADE_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.zhiwu_GRADE_ID.FormattingEnabled = True
        Me.zhiwu_GRADE_ID.ItemHeight = 15
        Me.zhiwu_GRADE_ID.Location = New System.Drawing.Point(76, 35)
        Me.zhiwu_GRADE_ID.Name = "zhiwu_GRADE_ID"
        Me.zhiwu_GRADE_ID.Size = New System.Drawing.Size(192, 21)
        Me.zhiwu_GRADE_ID.TabIndex = 232
        '
        'gongzi
        '
        Me.gongzi.BackColor = System.Drawing.Color.DarkOrange
        Me.gongzi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.gongzi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.gongzi.Increment = 1
        Me.gongzi.Location = New System.Drawing.Point(395, 63)
        Me.gongzi.Name = "gongzi"
        Me.gongzi.ShowUpDown = True
        Me.gongzi.Size = New System.Drawing.Size(121, 21)
        Me.gongzi.TabIndex = 204
        '
        'jingdian
        '
        Me.jingdian.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.jingdian.ButtonDropDown.Visible = True
        Me.jingdian.Location = New System.Drawing.Point(395, 113)
        '
        '
        '
        Me.jingdian.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.jingdian.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.jingdian.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.jingdian.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.jingdian.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.jingdian.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.jingdian.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.jingdian.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.jingdian.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.jingdian.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.jingdian.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.jingdian.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.jingdian.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.jingdian.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.jingdian.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.jingdian.MonthCalendar.TodayButtonVisible = True
        Me.jingdian.Name = "jingdian"
        Me.jingdian.Size = New System.Drawing.Size(121, 21)
        Me.jingdian.TabIndex = 208
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(319, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 223
        Me.Label5.Text = "联系地址："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(32, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 227
        Me.Label3.Text = "职务："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 225
        Me.Label7.Text = "员工编号："
        '
        'Date_of_birth
        '
        Me.Date_of_birth.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Date_of_birth.ButtonDropDown.Visible = True
        Me.Date_of_birth.Location = New System.Drawing.Point(76, 112)
        '
        '
        '
        Me.Date_of_birth.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.Date_of_birth.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.Date_of_birth.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.Date_of_birth.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.Date_of_birth.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.Date_of_birth.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.Date_of_birth.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Date_of_birth.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.Date_of_birth.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.Date_of_birth.MonthCalendar.DisplayMonth = New Date(2010, 10, 1, 0, 0, 0, 0)
        Me.Date_of_birth.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.Date_of_birth.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.Date_of_birth.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Date_of_birth.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.Date_of_birth.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Date_of_birth.MonthCalendar.TodayButtonVisible = True
        Me.Date_of_birth.Name = "Date_of_birth"
        Me.Date_of_birth.Size = New System.Drawing.Size(117, 21)
        Me.Date_of_birth.TabIndex = 207
        '
        'REMARKS_FIELD
        '
        Me.REMARKS_FIELD.Border.Class = "TextBoxBorder"
        Me.REMARKS_FIELD.Location = New System.Drawing.Point(75, 164)
        Me.REMARKS_FIELD.Multiline = True
        Me.REMARKS_FIELD.Name = "REMARKS_FIELD"
        Me.REMARKS_FIELD.Size = New System.Drawing.Size(554, 44)
        Me.REMARKS_FIELD.TabIndex = 212
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(28, 163)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 219
        Me.Label18.Text = "备注："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(319, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 224
        Me.Label1.Text = "员工姓名："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(307, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 12)
        Me.Label11.TabIndex = 229
        Me.Label11.Text = "身份证号码："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 91)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 230
        Me.Label17.Text = "即时通讯："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 222
        Me.Label8.Text = "出生日期："
        '
        'EMPLOYEE
        '
        Me.EMPLOYEE.Border.Class = "TextBoxBorder"
        Me.EMPLOYEE.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.EMPLOYEE.Location = New System.Drawing.Point(76, 10)
        Me.EMPLOYEE.MaxLength = 50
        Me.EMPLOYEE.Name = "EMPLOYEE"
        Me.EMPLOYEE.Size = New System.Drawing.Size(192, 21)
        Me.EMPLOYEE.TabIndex = 199
        '
        'xingbie
        '
        Me.xingbie.DisplayMember = "Text"
        Me.xingbie.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.xingbie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xingbie.FormattingEnabled = True
        Me.xingbie.ItemHeight = 15
        Me.xingbie.Items.AddRange(New Object() {Me.ComboItem8, Me.ComboItem9, Me.ComboItem10})
        Me.xingbie.Location = New System.Drawing.Point(395, 38)
        Me.xingbie.Name = "xingbie"
        Me.xingbie.Size = New System.Drawing.Size(121, 21)
        Me.xingbie.TabIndex = 202
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "男"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "女"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(320, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 228
        Me.Label6.Text = "基本工资："
        '
        'Contact_Address
        '
        Me.Contact_Address.Border.Class = "TextBoxBorder"
        Me.Contact_Address.Location = New System.Drawing.Point(395, 138)
        Me.Contact_Address.MaxLength = 100
        Me.Contact_Address.Name = "Contact_Address"
        Me.Contact_Address.Size = New System.Drawing.Size(234, 21)
        Me.Contact_Address.TabIndex = 211
        '
        'tongxin
        '
        Me.tongxin.Border.Class = "TextBoxBorder"
        Me.tongxin.Location = New System.Drawing.Point(76, 86)
        Me.tongxin.MaxLength = 50
        Me.tongxin.Name = "tongxin"
        Me.tongxin.Size = New System.Drawing.Size(192, 21)
        Me.tongxin.TabIndex = 205
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(319, 116)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 226
        Me.Label14.Text = "进店日期："
        '
        'E_mail
        '
        Me.E_mail.Border.Class = "TextBoxBorder"
        Me.E_mail.Location = New System.Drawing.Point(76, 138)
        Me.E_mail.MaxLength = 50
        Me.E_mail.Name = "E_mail"
        Me.E_mail.Size = New System.Drawing.Size(192, 21)
        Me.E_mail.TabIndex = 210
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 143)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 220
        Me.Label16.Text = "电子邮件："
        '
        'tel_FIELD
        '
        Me.tel_FIELD.Border.Class = "TextBoxBorder"
        Me.tel_FIELD.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.tel_FIELD.Location = New System.Drawing.Point(76, 60)
        Me.tel_FIELD.MaxLength = 50
        Me.tel_FIELD.Name = "tel_FIELD"
        Me.tel_FIELD.Size = New System.Drawing.Size(192, 21)
        Me.tel_FIELD.TabIndex = 203
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(344, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 231
        Me.Label9.Text = "性别："
        '
        'xingming
        '
        Me.xingming.Border.Class = "TextBoxBorder"
        Me.xingming.Location = New System.Drawing.Point(395, 12)
        Me.xingming.MaxLength = 50
        Me.xingming.Name = "xingming"
        Me.xingming.Size = New System.Drawing.Size(234, 21)
        Me.xingming.TabIndex = 200
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 221
        Me.Label2.Text = "联系电话："
        '
        'id_1
        '
        Me.id_1.Border.Class = "TextBoxBorder"
        Me.id_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.id_1.Location = New System.Drawing.Point(395, 88)
        Me.id_1.MaxLength = 50
        Me.id_1.Name = "id_1"
        Me.id_1.Size = New System.Drawing.Size(234, 21)
        Me.id_1.TabIndex = 206
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.Location = New System.Drawing.Point(670, 172)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(20, 19)
        Me.Label25.TabIndex = 234
        Me.Label25.Text = "%"
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.员工编号, Me.员工姓名, Me.联系电话})
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.GridLines = True
        Me.ListViewEx1.Location = New System.Drawing.Point(29, 42)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(286, 550)
        Me.ListViewEx1.TabIndex = 235
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        '员工编号
        '
        Me.员工编号.Text = "员工编号"
        Me.员工编号.Width = 120
        '
        '员工姓名
        '
        Me.员工姓名.Text = "员工姓名"
        Me.员工姓名.Width = 105
        '
        '联系电话
        '
        Me.联系电话.Text = "联系电话"
        Me.联系电话.Width = 100
        '
        'tishi
        '
        Me.tishi.AutoSize = True
        Me.tishi.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tishi.ForeColor = System.Drawing.Color.Red
        Me.tishi.Location = New System.Drawing.Point(389, 6)
        Me.tishi.Name = "tishi"
        Me.tishi.Size = New System.Drawing.Size(429, 19)
        Me.tishi.TabIndex = 248
        Me.tishi.Text = "对不起，您是免费版用户不能使用分阶段提成！"
        '
        'Staff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx6)
        Me.Controls.Add(Me.ListViewEx1)
        Me.Name = "Staff"
        Me.Size = New System.Drawing.Size(1020, 650)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        CType(Me.DoubleInput3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        CType(Me.DoubleInput4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleInput5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Amount_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.gongzi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.jingdian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Date_of_birth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
