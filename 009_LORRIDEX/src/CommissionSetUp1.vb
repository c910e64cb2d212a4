''' <summary>
''' Form that edits one row of commission switches and a list of price-range discount tiers, stored
''' in the Commission_set_up and Trade_discounts tables through CallaFen objects. On load it fades
''' in, then LoadData copies the first settings row into paired radio buttons and the password box,
''' and LoadVwList fills ListViewEx1 with one item per tier, keeping each DataRow in the item's Tag.
''' SaveSet turns the radio buttons back into codes and inserts or updates the settings row. Adding,
''' modifying or deleting a tier writes through mydb, repeats the change with AddSQL, UpdateSQL or
''' DeleteSQL, and rebuilds the list; modify and delete act on the discounts_ID that the selection
''' handler puts in TextBoxX1. Dragging PictureBox1 moves the form, and PictureBox4 and PictureBox5
''' share the close action.
''' </summary>
Public Class CommissionSetUp1
    Dim mySQL1 As CallaFen.LanlaLinMySQlDb
    ''' <summary>
    ''' Bound to the settings table; SaveSet and LoadData read and write only its first row.
    ''' </summary>
    Dim myab As New CallaFen.CallaFen(OleConn, "Commission_set_up")
    ''' <summary>
    ''' Bound to the tier table that the list, add, modify and delete handlers work on.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "Trade_discounts")

    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Int32, ByVal dwFlags As Int32) As Boolean

    Private Const AW_HOR_POSITIVE = &H1 'Animates the window from left to right. This flag can be used with roll or slide animation. 
    Private Const AW_HOR_NEGATIVE = &H2 ' Animates the window from right to left. This flag can be used with roll or slide animation 
    Private Const AW_VER_POSITIVE = &H4 ' Animates the window from top to bottom. This flag can be used with roll or slide animation 
    Private Const AW_VER_NEGATIVE = &H8 ' Animates the window from bottom to top. This flag can be used with roll or slide animation 
    Private Const AW_CENTER = &H10 ' Makes the window appear to collapse inward if AW_HIDE is used or expand outward if the AW_HIDE is not set 
    Private Const AW_HIDE = &H10000 ' Hides the window. By default, the window is shown. 
    Private Const AW_ACTIVATE = &H20000 ' Activates the window. Do not use this value with AW_HIDE 
    Private Const AW_SLIDE = &H40000 ' Uses slide animation. By default, roll animation is used.This flag is ignored when used with AW_CENTER 
    Private Const AW_BLEND = &H80000 ' Uses a fade effect

    '记录原始模式
    Dim oOriginalRegion As Region = Nothing
    '鼠标拖动时记录的坐标点
    Dim oPointClicked As Point
    '窗口拖动标志
    Dim bFormDragging As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here rather than with a Handles clause, so this line is what starts a
        ' drag; MouseMove and MouseUp only act on the flag it sets.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub CommissionSetUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms before any data is loaded, so the controls fill in after
        ' the form is visible.
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()
        ' Settings must be loaded before the tier list, but the two are independent and either can
        ' be reloaded alone later.
        Call LoadData()
        Call LoadVwList()
    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        '保存设置
        Call SaveSet()
        MsgBox("   员工提成设置修改成功！ ", MsgBoxStyle.Information, "员工提成设置")
        ' Reloads from the table so the controls, including the decoded password, show what was
        ' actually stored.
        Call LoadData()
    End Sub

    ''' <summary>
    ''' 保存设置，如果没任何数据则插入一条数据,否则更新第一条数据
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveSet()
        Dim aTableStruct As DataTable
        Dim HS As New Hashtable
        ' Read only to count rows and choose between insert and update below.
        aTableStruct = myab.Find("", "", "")
        '充值提成
        If RadioButton5.Checked Then
            HS.Add("Recharge_amount", "Y")
        Else
            HS.Add("Recharge_amount", "N")
        End If
        '充值时对欠款提成
        If Openthebox1.Checked Then
            ' If none of Openthebox1 to 3 is checked, no Arrears_to_select key is added and that
            ' column is left out of the write.
            HS.Add("Arrears_to_select", "1")
        End If
        '充值时对支付欠款进行提成
        If Openthebox2.Checked Then
            HS.Add("Arrears_to_select", "2")
        End If
        '都不进行提成
        If Openthebox3.Checked Then
            HS.Add("Arrears_to_select", "3")
        End If
        '是否对充积分金额进行提成
        If RadioButton9.Checked Then
            HS.Add("Points_commission", "Y")
        Else
            HS.Add("Points_commission", "N")
        End If
        '是否对充项目进行提成
        If RadioButton11.Checked Then
            HS.Add("Project_commission", "Y")
        Else
            HS.Add("Project_commission", "N")
        End If
        '商品是否按照折扣来提成
        If RadioButton18.Checked Then
            HS.Add("Discount_commission", "Y")
        Else
            HS.Add("Discount_commission", "N")
        End If
        Dim Jiagepssword As String = ""

        '是否对消费商品进行多员工提成
        If RadioButton2.Checked Then
            HS.Add("Multi_commission", "Y")
        Else
            HS.Add("Multi_commission", "N")
        End If
        '按商品入库时设置提成来提成
        If RadioButton7.Checked Then
            ' As with the arrears choice, Commission_classification is only written when one of
            ' RadioButton7, 8 or 13 is checked.
            HS.Add("Commission_classification", "1")
        End If
        '按员工建档进行提成
        If RadioButton8.Checked Then
            HS.Add("Commission_classification", "2")
        End If
        '不进行提成
        If RadioButton13.Checked Then
            HS.Add("Commission_classification", "3")
        End If
        '是否对服务进行提成
        If RadioButton14.Checked Then
            HS.Add("Service_commission", "Y")
        Else
            HS.Add("Service_commission", "N")
        End If
        '是否对手工结算进行提成
        If RadioButton16.Checked Then
            HS.Add("Manual_settlement", "Y")
        Else
            HS.Add("Manual_settlement", "N")
        End If
        If RadioButton20.Checked Then
            HS.Add("Service_employees", "Y")
        Else
            HS.Add("Service_employees", "N")
        End If
        ' An empty box leaves Jiagepssword as "", so an empty Commission_Password is stored and
        ' LoadData shows an empty box.
        If xgpasssword.Text <> "" Then '添加或者修改时输入有价格密码，否则设置为没有设置密码的标准
            ' Stores the first character's code as (code + 5) * 15, then a comma, then the rest of
            ' the text. For "abc": Asc gives 97, (97 + 5) * 15 = 1530, Mid from position 2 gives
            ' "bc", so the value is "1530,bc". A one-character password gives an empty tail, such
            ' as "1530,".
            Jiagepssword = (Asc(xgpasssword.Text.Trim) + 5) * 15 & "," & Mid$(xgpasssword.Text.Trim, 2, Len(xgpasssword.Text.Trim) - 1)
            If Jiagepssword <> "" Then  '加密
                ' ClearMark is applied to the encoded text before it goes into the hashtable.
                ClearMark(Jiagepssword)
            End If
        End If
        HS.Add("Commission_Password", Jiagepssword)
        ' With no settings row yet the hashtable is inserted; otherwise Update is called with an
        ' empty condition.
        If aTableStruct.Rows.Count <= 0 Then
            myab.Add(HS)
        Else
            myab.Update(HS, "")
        End If
        aTableStruct = Nothing
        HS = Nothing
    End Sub

    Public Sub LoadData()
        Dim aTableStruct As DataTable
        Dim Jiagepssword() As String
        Dim Commission_Password() As String
        Dim A, B As String
        Dim i As Integer
        aTableStruct = myab.Find("", "", "")
        ' With no settings row the controls keep their designer defaults.
        If aTableStruct.Rows.Count > 0 Then
            '是否进行充值提成
            If aTableStruct.Rows(0)("Recharge_amount").ToString = "Y" Then
                RadioButton5.Checked = True
                RadioButton6.Checked = False
            Else
                RadioButton5.Checked = False
                RadioButton6.Checked = True
            End If
            If aTableStruct.Rows(0)("Arrears_to_select").ToString = "1" Then
                '充值时对欠款进行提成
                Openthebox1.Checked = True
                Openthebox2.Checked = False
                Openthebox3.Checked = False
            ElseIf aTableStruct.Rows(0)("Arrears_to_select").ToString = "2" Then
                '充值时对支付欠款进行提成
                Openthebox1.Checked = False
                Openthebox2.Checked = True
                Openthebox3.Checked = False
            ElseIf aTableStruct.Rows(0)("Arrears_to_select").ToString = "3" Then
                '都不进行提成
                Openthebox1.Checked = False
                Openthebox2.Checked = False
                Openthebox3.Checked = True
            Else
                Openthebox1.Checked = False
                Openthebox2.Checked = False
                Openthebox3.Checked = True
            End If
            '是否对充积分金额进行提成
            If aTableStruct.Rows(0)("Points_commission").ToString = "Y" Then
                RadioButton9.Checked = True
                RadioButton10.Checked = False
            Else
                RadioButton9.Checked = False
                RadioButton10.Checked = True
            End If
            '是否对充项目进行提成
            If aTableStruct.Rows(0)("Project_commission").ToString = "Y" Then
                RadioButton11.Checked = True
                RadioButton12.Checked = False
            Else
                RadioButton11.Checked = False
                RadioButton12.Checked = True
            End If
            '商品是否按照折扣来提成
            If aTableStruct.Rows(0)("Discount_commission").ToString = "Y" Then
                RadioButton18.Checked = True
                RadioButton19.Checked = False
            Else
                RadioButton18.Checked = False
                RadioButton19.Checked = True
            End If

            '是否对消费商品进行多员工提成
            If aTableStruct.Rows(0)("Multi_commission").ToString = "Y" Then
                RadioButton2.Checked = True
                RadioButton1.Checked = False
            Else
                RadioButton2.Checked = False
                RadioButton1.Checked = True
            End If
            '商品提成分类(1按商品入库时设置提成来提成,2按员工建档时设置提成,3都不进行提成)
            If aTableStruct.Rows(0)("Commission_classification").ToString = "1" Then
                RadioButton7.Checked = True
                RadioButton8.Checked = False
                RadioButton13.Checked = False
            ElseIf aTableStruct.Rows(0)("Commission_classification").ToString = "2" Then
                RadioButton7.Checked = False
                RadioButton8.Checked = True
                RadioButton13.Checked = False
            ElseIf aTableStruct.Rows(0)("Commission_classification").ToString = "3" Then
                RadioButton7.Checked = False
                RadioButton8.Checked = False
                RadioButton13.Checked = True
            Else
                RadioButton7.Checked = False
                RadioButton8.Checked = False
                RadioButton13.Checked = True
            End If
            '是否对服务消费进行提成，Y对服务消费进行提成
            If aTableStruct.Rows(0)("Service_commission").ToString = "Y" Then
                RadioButton14.Checked = True
                RadioButton15.Checked = False
            Else
                RadioButton14.Checked = False
                RadioButton15.Checked = True
            End If
            '是否对手工结算进行提成，Y对手工结算进行提成
            If aTableStruct.Rows(0)("Manual_settlement").ToString = "Y" Then
                RadioButton16.Checked = True
                RadioButton17.Checked = False
            Else
                RadioButton16.Checked = False
                RadioButton17.Checked = True
            End If
            '是否对服务消费进行多员工提成
            If aTableStruct.Rows(0)("Service_employees").ToString = "Y" Then
                RadioButton20.Checked = True
                RadioButton21.Checked = False
            Else
                RadioButton20.Checked = False
                RadioButton21.Checked = True
            End If
            '密码
            Dim sPassword As String = aTableStruct.Rows(0)("Commission_Password").ToString
            ' The limit of 2 splits only at the first comma, so a tail that itself holds commas
            ' stays whole in element 1.
            Jiagepssword = sPassword.Split(New Char() {CChar(",")}, 2)
            A = ""
            B = ""
            If Jiagepssword(0) <> "" Then
                ' Reverses the encoding in SaveSet: "1530" / 15 = 102, minus 5 = 97, and Chr(97)
                ' gives "a".
                A = Trim(Chr((Jiagepssword(0) / 15) - 5))
            End If
            ' Split again only to get the part count for the loop; the values still come from
            ' Jiagepssword.
            Commission_Password = sPassword.Split(New Char() {CChar(",")}, 2)
            ' With at most two parts, the only index past 0 is 1, so B ends up as the tail after
            ' the comma. "1530,bc" shows as "abc", and a value with no comma shows only its first
            ' character.
            For i = 0 To Commission_Password.Length - 1
                If i <> 0 Then
                    If Jiagepssword(i) <> "" Then
                        B = Jiagepssword(i)
                    End If
                End If
            Next
            xgpasssword.Text = A & B '显示密码
        End If
    End Sub


    Private Sub newjian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newjian.Click
        ' Checks run in order: non-zero end value, start not above end, then start and end not
        ' already in the list.
        If zuizhongzhi.Value <= 0 Then
            MsgBox("    请输入提成范围！   ", MsgBoxStyle.Information, "商品折扣提成设置")
            cushizhi1.Focus()
            Exit Sub
        End If
        If cushizhi.Value > zuizhongzhi.Value Then
            MsgBox("    提成范围初始值大于了最终值！   ", MsgBoxStyle.Information, "商品折扣提成设置")
            zuizhongzhi.Focus()
            Exit Sub
        End If
        ' Find1 splits each list item's text on "<". An item "10<商品总金额<=50" yields "10", "商品总金额"
        ' and "=50", so a bare number here matches only an existing start value.
        If Me.Find1(cushizhi.Value.ToString) Then
            MsgBox("  已经有该初始值，请重新输入！   ", MsgBoxStyle.Information, "商品折扣提成设置")
            zuizhongzhi.Focus()
            Exit Sub
        End If
        ' The end value is also compared bare, so it matches an existing start piece such as "10"
        ' but not an end piece such as "=50".
        If Me.Find1(zuizhongzhi.Value.ToString) Then
            MsgBox("  已经有该最终值，请重新输入！   ", MsgBoxStyle.Information, "商品折扣提成设置")
            cushizhi1.Focus()
            Exit Sub
        End If

        Dim HS As New Hashtable
        HS.Add("Initial_amount", cushizhi.Value)
        HS.Add("End_money", zuizhongzhi.Value)
        HS.Add("Discount", DISCOUNT_PERCENT.Value)
        ' The row is inserted first so the lookup below can read the discounts_ID it was given.
        mydb.Add(HS)
        ' The ID is found by End_money alone, so if two tiers share an end value the first match
        ' is used.
        HS.Add("discounts_ID", GetFeileValue1("Trade_discounts", "discounts_ID", zuizhongzhi.Value))
        ' AddSQL receives the same values plus the looked-up ID, mirroring the insert just made
        ' through mydb.
        AddSQL("Trade_discounts", HS, "")
        Call LoadVwList()
        MsgBox("    商品折扣提成添加成功！   ", MsgBoxStyle.Information, "商品折扣提成设置")
    End Sub

    ''' <summary>
    ''' Returns True if any "&lt;"-separated piece of any list item's text equals FieldName exactly.
    ''' Exit For leaves only the inner loop, but once set, the result stays True.
    ''' </summary>
    Public Function Find1(ByVal FieldName As String) As Boolean
        Find1 = False
        For Each nodX As ListViewItem In ListViewEx1.Items
            Dim Arr() As String
            Arr = nodX.Text.Split("<")
            For Each MyVal As String In Arr
                If MyVal = FieldName Then
                    Find1 = True
                    Exit For
                End If
            Next
        Next
    End Function


    Public Function GetFeileValue1(ByVal TableName As String, ByVal FieldName As String, ByVal where As Double) As String
        Dim aTable As DataTable
        Dim db2 As New CallaFen.CallaFen(OleConn, TableName)
        ' Returns "0" when no row matches, because the Integer 0 is converted to the String return
        ' type.
        GetFeileValue1 = 0
        '取得该字段值
        aTable = db2.Find(FieldName, "End_money=" & where.ToString(Globalization.CultureInfo.InvariantCulture), "")

        If aTable.Rows.Count > 0 Then
            GetFeileValue1 = aTable.Rows(0).Item(0).ToString
        End If
        aTable = Nothing
        db2 = Nothing
    End Function
    Public Sub LoadVwList()
        Dim i As Integer
        Dim ListViewItem As ListViewItem
        Dim atabledata As New DataTable
        atabledata = mydb.Find("", "", "")
        ' Cleared first so each call rebuilds the list instead of appending duplicate tiers.
        ListViewEx1.Items.Clear()
        For i = 0 To atabledata.Rows.Count - 1
            ListViewItem = New ListViewItem()
            ' This "start<text<=end" layout is what Find1 relies on when it splits on "<".
            ListViewItem.Text = atabledata.Rows(i)("Initial_amount").ToString & "<商品总金额<=" & atabledata.Rows(i)("End_money").ToString
            ListViewItem.SubItems.Add(atabledata.Rows(i)("Discount"))
            ' The whole DataRow is kept in Tag so the selection handler can read discounts_ID and
            ' the raw amounts without another query.
            ListViewItem.Tag = atabledata.Rows(i)
            ListViewEx1.Items.Add(ListViewItem)
        Next
        atabledata = Nothing
        ListViewItem = Nothing
    End Sub



    Private Sub Modifygai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modifygai.Click
        If zuizhongzhi1.Value <= 0 Then
            MsgBox("    请输入提成范围！   ", MsgBoxStyle.Information, "商品折扣提成设置")
            cushizhi1.Focus()
            Exit Sub
        End If
        If zuizhongzhi1.Value < cushizhi1.Value Then
            MsgBox("    提成范围初始值大于了最终值！   ", MsgBoxStyle.Information, "商品折扣提成设置")
            zuizhongzhi.Focus()
            Exit Sub
        End If
        ' Treated as unchanged only if the new end appears as an "=end" piece, the new start
        ' appears as a start piece, and the new discount equals the selected row's discount. The
        ' two list checks search every item, not only the selected one.
        If Me.Find1("=" & zuizhongzhi1.Value.ToString) And Me.Find1(cushizhi1.Value.ToString) And Val(NGRADE_NAME.Text) = NDISCOUNT_PERCENT.Value Then
            MsgBox("  没有修改项，请重新输入！   ", MsgBoxStyle.Information, "商品折扣提成设置")
            NDISCOUNT_PERCENT.Focus()
            Exit Sub
        End If
        Dim HS As New Hashtable
        HS.Add("Initial_amount", cushizhi1.Value)
        HS.Add("End_money", zuizhongzhi1.Value)
        HS.Add("Discount", NDISCOUNT_PERCENT.Value)
        ' TextBoxX1 holds the discounts_ID set by the last list selection, and the same condition
        ' is passed to UpdateSQL next.
        mydb.Update(HS, "discounts_ID=" & TextBoxX1.Text.Trim)
        '更新数据，相对有变换，对系统做判断
        UpdateSQL("Trade_discounts", HS, "discounts_ID=" & TextBoxX1.Text.Trim, "", False)
        Call LoadVwList()
        MsgBox("    员工阶段提成信息修改成功！   ", MsgBoxStyle.Information, "商品折扣提成设置")

    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' ItemSelectionChanged also fires when an item is deselected, so the fields are filled
        ' only while something is still selected.
        If sender.SelectedItems.count > 0 Then
            TextBoxX1.Text = CType(sender.SelectedItems(0).tag, DataRow)("discounts_ID").ToString
            ' SubItems(0) is the item's own text, the "start<text<=end" label.
            SGRADE_NAME.Text = ListViewEx1.SelectedItems(0).SubItems(0).Text()
            RGRADE_NAME.Text = ListViewEx1.SelectedItems(0).SubItems(0).Text()
            NGRADE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("Discount").ToString
            ' An empty amount, such as a null column, sets the input to 0 instead of being
            ' converted.
            If CType(sender.SelectedItems(0).tag, DataRow)("Initial_amount").ToString <> "" Then
                cushizhi1.Value = CType(sender.SelectedItems(0).tag, DataRow)("Initial_amount").ToString
            Else
                cushizhi1.Value = 0
            End If
            If CType(sender.SelectedItems(0).tag, DataRow)("End_money").ToString <> "" Then
                zuizhongzhi1.Value = CType(sender.SelectedItems(0).tag, DataRow)("End_money").ToString
            Else
                zuizhongzhi1.Value = 0
            End If
        End If
    End Sub

    Private Sub deletechu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletechu.Click
        If MsgBox("    您确定要删除该商品折扣！   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "商品折扣提成设置") = MsgBoxResult.Ok Then
            ' Deletes the tier whose ID the last selection put in TextBoxX1, then repeats the
            ' delete through DeleteSQL with the same condition.
            mydb.Delete("discounts_ID=" & TextBoxX1.Text.Trim)
            '更新数据，相对有变换，对系统做判断
            DeleteSQL("Trade_discounts", "discounts_ID=" & TextBoxX1.Text.Trim, "")
            Call LoadVwList()
            MsgBox("    按折扣提成删除成功！   ", MsgBoxStyle.Information, "商品折扣提成设置")
        End If
    End Sub

    ''' <summary>
    ''' PictureBox4 and PictureBox5 both close the form after a 100 ms fade-out.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        '窗体动画隐藏效果
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            ' The cursor position is mapped to the screen through the form, then moved back by the
            ' original click offset. The vertical shift also includes the caption height and
            ' border height, so the form's corner stays where it was relative to the grab point.
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            oPointMoveTo.Offset(oPointClicked.X * -1, _
                               (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)

            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' Moving over PictureBox4 or PictureBox5 shows PictureBox5, and leaving PictureBox5 hides
        ' it again, so it acts as a hover overlay on the close picture.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

End Class
