' Manages two service grids on the HYFunds control and writes the DataGridViewX3 rows to the
' CHARGE_DETAIL and CHARGE_COUNT tables. The parameterless taocancongfuMX copies CHARGE_COUNT into
' the shared array bctcmx. zscunzaijilu and the three-argument taocancongfuMX then scan that array
' instead of querying again, so the save path sees whatever bctcmx held when it was last loaded.
' Results pass between routines through form fields (tcqcf, zscf, chaxunzscunzai, jisu, xuliehao1,
' TAOCANMX, TAOCANDANCI) rather than return values, so each checker is called right before its
' flag is read. Rows for DataGridViewX6 come either from the Selectfuwu1 dialog or from a typed
' FW_Number lookup, and both paths build them with the same cell layout.
Imports CallaFen
Imports MoneyBox
Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Tidies the text in cell (a, b) of DataGridViewX3; b = -1 does nothing. A bare leading dot
    ''' gains a zero, e.g. ".5" becomes "0.5" and "-.5" becomes "-0.5", while a trailing dot is
    ''' dropped, so "12." becomes "12". Without a dot, zeros found from the second character on
    ''' trigger a Val conversion, so "007" becomes 7. Empty, "-", "." and "-0" become 0, and a minus
    ''' after the first character of the original text is rejected with a message and a 0.
    ''' </summary>
    Public Sub qudiaobuguifan2(ByVal a As Integer, ByVal b As Integer)
        Dim a1 As String, a2 As Integer
        Dim c, c1 As Integer
        Dim m1() As String
        c1 = 0
        '防止重复输入小数点
        a2 = DataGridViewX3.Rows.Count
        If (b <> -1) Then
            a1 = DataGridViewX3.Item(a, b).Value
            If InStr(DataGridViewX3.Item(a, b).Value, ".") > 0 Then
                ' Only the parts before the first and second dot are examined, so "1.2.3" matches
                ' none of the branches below and is left unchanged.
                m1 = a1.Split(".")
                If (m1(0) = "-" And m1(1).Length > 0) Then
                    DataGridViewX3.Item(a, b).Value = "-0." + m1(1)
                ElseIf m1(0) = "" And (m1(1).Length > 0) Then
                    DataGridViewX3.Item(a, b).Value = "0." + m1(1)
                ElseIf m1(1).Length <= 0 Then
                    DataGridViewX3.Item(a, b).Value = Mid(DataGridViewX3.Item(a, b).Value, 1, Len(DataGridViewX3.Item(a, b).Value) - 1)
                End If
            Else
                ' c is bumped before each InStr, so the first search starts at character 2 and
                ' each later one just past the previous hit. For "100" the count is 2, while for
                ' "07" the only zero sits in position 1 and is not counted.
                c = 1
                Do While c <> 0
                    c = c + 1
                    '得到第一个相同字符的位置
                    c = InStr(c, a1, "0", vbTextCompare)
                    If c <> 0 Then c1 = c1 + 1
                Loop
                If c1 >= 1 Then
                    ' Val drops leading zeros and reads digits only up to the first character it
                    ' cannot parse.
                    DataGridViewX3.Item(a, b).Value = Val(DataGridViewX3.Item(a, b).Value)
                End If
            End If
            ' After the rewrites above, a value that holds only a sign, a dot or negative zero is
            ' set to the number 0.
            If DataGridViewX3.Item(a, b).Value = Nothing Then
                DataGridViewX3.Item(a, b).Value = 0
            ElseIf (DataGridViewX3.Item(a, b).Value.ToString = "-") Then
                DataGridViewX3.Item(a, b).Value = 0
            ElseIf (DataGridViewX3.Item(a, b).Value.ToString = ".") Then
                DataGridViewX3.Item(a, b).Value = 0
            ElseIf (DataGridViewX3.Item(a, b).Value.ToString = "-0") Then
                DataGridViewX3.Item(a, b).Value = 0
            End If
            ' The test reads the cell's current value, but the count below searches a1, the text
            ' captured before any rewrite.
            If InStr(DataGridViewX3.Item(a, b).Value, "-") > 0 Then
                ' c1 still holds the zero count from above, so it is cleared before reuse.
                c1 = 0
                ' The search again starts at character 2, so "-5" passes while "5-" is rejected.
                c = 1
                Do While c <> 0
                    c = c + 1
                    ' c1 counts only the minus signs found here. Any count of 1 or more rejects
                    ' the entry and resets it to 0.
                    c = InStr(c, a1, "-", vbTextCompare)
                    If c <> 0 Then c1 = c1 + 1
                Loop
                If c1 >= 1 Then
                    MsgBox("   输入格式错误，请重新输入！   ", MsgBoxStyle.Information, "格式错误")
                    zhuangtailan.Text = "输入格式错误，请重新输入！"
                    zhuangtailan.ForeColor = Color.Blue
                    DataGridViewX3.Item(a, b).Value = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears tcqcf and then checks every DataGridViewX3 row, setting the flag when column 0 equals
    ''' chongfu1. An empty grid leaves it False.
    ''' </summary>
    Public Sub taocancongfu(ByVal chongfu1 As String)
        tcqcf = False
        If DataGridViewX3.Rows.Count > 0 Then
            For Each a As DataGridViewRow In DataGridViewX3.Rows
                If a.Cells(0).Value = chongfu1 Then
                    tcqcf = True
                End If
            Next
        End If
    End Sub
    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        Dim a As String = ""
        If DataGridViewX3.SelectedRows.Count > 0 Then
            ' The name is kept before the row is removed, for the message below. With no selection
            ' the error text is shown and the sub returns.
            a = DataGridViewX3.SelectedRows(0).Cells(2).Value
            DataGridViewX3.Rows.Remove(DataGridViewX3.SelectedRows(0))
        Else
            zhuangtailan.Text = "未选择服务项目，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
            Exit Sub
        End If
        ' The remaining-count text is shown only while rows are left. Once the grid is empty, the
        ' status bar returns to its default prompt in black.
        If DataGridViewX3.Rows.Count > 0 Then
            zhuangtailan.Text = "您的套餐(" & a & ")总次数还剩余：" & chaxuncishu(-1) & "次"
            zhuangtailan.ForeColor = Color.Blue
        Else
            zhuangtailan.Text = "充值提示状态栏！"
            zhuangtailan.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Creates or adds to the CHARGE_COUNT row for one detail item, which SaveTAODANMINXI passes as
    ''' a Hashtable. A miss in the bctcmx cache inserts a new row, and a hit adds the new count to
    ''' the cached one.
    ''' </summary>
    Public Sub SaveLTAOCAN(ByVal OrderItem As Hashtable)
        If DataGridViewX3.Rows.Count > 0 Then
            Dim db As New CallaFen.CallaFen(MK.OleConn, "CHARGE_COUNT")
            Dim newItemtaocan As New Hashtable
            ' Sets TAOCANMX and TAOCANDANCI from bctcmx, which is not reloaded along this path, so
            ' an earlier item in the same save is not reflected in them.
            taocancongfuMX(OrderItem.Item("PRODUCT_NO"), OrderItem.Item("Recharge_classification"), CurrMember.Item("MEMBER_ID"))
            '===============================================================================
            If TAOCANMX = False Then    '套餐次数列表用MEMBER_ID和套餐分类（SERV_CLASSIFY_COUNT），表示一个会员的一种服务分类的套餐
                newItemtaocan.Add("MEMBER_ID", OrderItem.Item("MEMBER_ID"))
                ' jisu is 1 when zscunzaijilu found an existing count row for this member, or when
                ' an earlier item in the same save took the update branch. In that case xuliehao1,
                ' the history number of an existing row, is used instead of FormNo.
                If jisu = 0 Then
                    newItemtaocan.Add("Package_HISTORY_NO", FormNo)
                Else
                    newItemtaocan.Add("Package_HISTORY_NO", xuliehao1)
                End If
                newItemtaocan.Add("PRODUCT_INFO_ID", OrderItem.Item("PRODUCT_INFO_ID"))
                newItemtaocan.Add("PRODUCT_NO", OrderItem.Item("PRODUCT_NO"))
                newItemtaocan.Add("LEAVING_DEAL_TIMES", OrderItem.Item("LEAVING_DEAL_TIMES"))
                newItemtaocan.Add("Recharge_classification", OrderItem.Item("Recharge_classification"))
                newItemtaocan.Add("PRODUCT_GROUP_ID", OrderItem.Item("PRODUCT_GROUP_ID"))
                If myMemberType = "跨店会员" Then
                    newItemtaocan.Add("Branch_Office1", CurrMember.Item("Branch_Office"))
                End If
                ' The Hashtable has no CHARGE_COUNT_ID key yet when db.Add runs. The id is read
                ' with getLastId afterwards, and only the MK.AddSQL call receives it.
                db.Add(newItemtaocan)
                newItemtaocan.Add("CHARGE_COUNT_ID", MK.getLastId("CHARGE_COUNT", "CHARGE_COUNT_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("CHARGE_COUNT", newItemtaocan, CurrMember.Item("Branch_Office"))
                Else
                    MK.AddSQL("CHARGE_COUNT", newItemtaocan, "")
                End If
            Else '更新套餐次数表次数
                jisu = 1
                ' Only LEAVING_DEAL_TIMES is sent: the cached count plus the new one. For example,
                ' a cached "5" and a new 10 give 15, with CLng turning the cached text into a
                ' number first.
                newItemtaocan.Add("LEAVING_DEAL_TIMES", CLng(TAOCANDANCI) + OrderItem.Item("LEAVING_DEAL_TIMES"))
                ' The filter fixes Recharge_classification to '按套餐' rather than the item's own
                ' value. Cross-store members are written only through MK.UpdateSQL with their
                ' branch; others go through db.Update and then MK.UpdateSQL with an empty branch.
                If myMemberType = "跨店会员" Then
                    MK.UpdateSQL("CHARGE_COUNT", newItemtaocan, "PRODUCT_INFO_ID=" & OrderItem.Item("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem.Item("MEMBER_ID") & " and Recharge_classification='按套餐'", CurrMember.Item("Branch_Office"), True)
                Else
                    db.Update(newItemtaocan, "PRODUCT_INFO_ID=" & OrderItem.Item("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem.Item("MEMBER_ID") & " and Recharge_classification='按套餐'")
                    MK.UpdateSQL("CHARGE_COUNT", newItemtaocan, "PRODUCT_INFO_ID=" & OrderItem.Item("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem.Item("MEMBER_ID") & " and Recharge_classification='按套餐'", "", False)
                End If
            End If
            newItemtaocan = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Writes every DataGridViewX3 row as a CHARGE_DETAIL record under FormNo and, through
    ''' SaveLTAOCAN, updates the matching CHARGE_COUNT row. zscunzaijilu runs once before the loop
    ''' to set jisu and xuliehao1. Because SaveLTAOCAN sets jisu to 1 on any update, later rows in
    ''' the same loop see that value.
    ''' </summary>
    Public Sub SaveTAODANMINXI()
        If DataGridViewX3.Rows.Count > 0 Then
            Dim db As New CallaFen.CallaFen(MK.OleConn, "CHARGE_DETAIL")
            Dim newItemtaocan As Hashtable
            zscunzaijilu()
            For Each OrderItem As DataGridViewRow In DataGridViewX3.Rows
                newItemtaocan = New Hashtable
                newItemtaocan.Add("CHARGE_HISTORY_NO", FormNo)
                newItemtaocan.Add("MEMBER_ID", CurrMember.Item("MEMBER_ID"))
                ' Grid columns used: 0 product number, 3 price, 4 count, 5 classification, 6
                ' PRODUCT_INFO_ID, 7 PRODUCT_GROUP_ID.
                newItemtaocan.Add("PRODUCT_INFO_ID", OrderItem.Cells(6).Value) '服务流水
                newItemtaocan.Add("PRODUCT_NO", OrderItem.Cells(0).Value) '服务编号
                newItemtaocan.Add("Package_Price", OrderItem.Cells(3).Value)
                newItemtaocan.Add("LEAVING_DEAL_TIMES", OrderItem.Cells(4).Value) '次数
                newItemtaocan.Add("Recharge_classification", OrderItem.Cells(5).Value)
                newItemtaocan.Add("PRODUCT_GROUP_ID", OrderItem.Cells(7).Value)   '明细表中的服务机构
                If myMemberType = "跨店会员" Then
                    newItemtaocan.Add("Branch_Office1", CurrMember.Item("Branch_Office"))
                End If
                db.Add(newItemtaocan)
                ' The same Hashtable goes to SaveLTAOCAN, which reads MEMBER_ID, PRODUCT_NO,
                ' PRODUCT_INFO_ID, LEAVING_DEAL_TIMES, Recharge_classification and
                ' PRODUCT_GROUP_ID from it. CHARGE_DETAIL_ID is added only after both writes.
                SaveLTAOCAN(newItemtaocan)
                newItemtaocan.Add("CHARGE_DETAIL_ID", MK.getLastId("CHARGE_DETAIL", "CHARGE_DETAIL_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("CHARGE_DETAIL", newItemtaocan, CurrMember.Item("Branch_Office"))
                Else
                    MK.AddSQL("CHARGE_DETAIL", newItemtaocan, "")
                End If
            Next
            db = Nothing
            newItemtaocan = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Sets jisu to 1 and xuliehao1 to the stored Package_HISTORY_NO at the first grid row that
    ''' matches a cached row on product number (column 0 against bctcmx column 3), classification
    ''' (column 5 against 6) and current member (against column 1), then exits. With no cache or no
    ''' match, jisu stays 0.
    ''' </summary>
    Public Sub zscunzaijilu()
        jisu = 0
        For Each OrderItem As DataGridViewRow In DataGridViewX3.Rows
            If bctcmx Is Nothing Then
                jisu = 0
            Else
                Dim a As Integer
                a = UBound(bctcmx, 1)
                ' The upper bound is evaluated once from a's value before a is reset to 0, so the
                ' loop covers every cached row from 0 to UBound.
                For a = 0 To a
                    If (bctcmx(a, 3) = OrderItem.Cells(0).Value) And (bctcmx(a, 6) = OrderItem.Cells(5).Value) And (bctcmx(a, 1) = CurrMember.Item("MEMBER_ID")) Then
                        '判断member id和member id相等
                        xuliehao1 = bctcmx(a, 9)
                        jisu = 1
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Scans the whole bctcmx cache for feileiNO, fuwufeilei and huiyuanID in columns 3, 6 and 1.
    ''' TAOCANMX records whether one matched, and TAOCANDANCI holds its stored count as text. There
    ''' is no early exit, so with several matches the last one wins. With no cache the count is 0.
    ''' With a cache but no match, TAOCANDANCI keeps its previous value, which SaveLTAOCAN reads
    ''' only when TAOCANMX is True.
    ''' </summary>
    Public Sub taocancongfuMX(ByVal feileiNO As String, ByVal fuwufeilei As String, ByVal huiyuanID As String)
        TAOCANMX = False
        If bctcmx Is Nothing Then
            TAOCANDANCI = 0
        Else
            Dim a As Integer
            a = UBound(bctcmx, 1)
            For a = 0 To a
                If (bctcmx(a, 3) = feileiNO) And (bctcmx(a, 6) = fuwufeilei) And (bctcmx(a, 1) = huiyuanID) Then
                    '判断member id和member id相等
                    TAOCANDANCI = bctcmx(a, 4)
                    TAOCANMX = True
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Loads the result of db.Find on CHARGE_COUNT into bctcmx, one array row per record with ten
    ''' text columns: 0 and 8 PRODUCT_GROUP_ID, 1 Member_ID, 2 Product_Info_ID, 3 PRODUCT_NO, 4
    ''' LEAVING_DEAL_TIMES, 5 Charge_package, 6 Recharge_classification, 7 Branch_Office1, 9
    ''' Package_HISTORY_NO. The lookups above address these column numbers, so any change here must
    ''' be matched there.
    ''' </summary>
    Public Sub taocancongfuMX()
        Dim db As New CallaFen.CallaFen(MK.OleConn, "CHARGE_COUNT")
        Dim newDt As DataTable
        Dim i As Integer
        newDt = db.Find("", "", "")
        If newDt.Rows.Count > 0 Then
            ReDim bctcmx(newDt.Rows.Count - 1, 9)
            For i = 0 To newDt.Rows.Count - 1
                ' m1 is not declared in this sub; it only mirrors i as the array row.
                m1 = i
                bctcmx(m1, 0) = newDt.Rows(i).Item("PRODUCT_GROUP_ID").ToString
                bctcmx(m1, 1) = newDt.Rows(i).Item("Member_ID").ToString
                bctcmx(m1, 2) = newDt.Rows(i).Item("Product_Info_ID").ToString
                bctcmx(m1, 3) = newDt.Rows(i).Item("PRODUCT_NO").ToString '服务编号
                bctcmx(m1, 4) = newDt.Rows(i).Item("LEAVING_DEAL_TIMES").ToString  '服务次数
                bctcmx(m1, 5) = newDt.Rows(i).Item("Charge_package").ToString '套餐编号
                bctcmx(m1, 6) = newDt.Rows(i).Item("Recharge_classification").ToString '服务分类
                bctcmx(m1, 7) = newDt.Rows(i).Item("Branch_Office1").ToString  '所属机构
                bctcmx(m1, 8) = newDt.Rows(i).Item("PRODUCT_GROUP_ID").ToString '套餐编号(内部代码)
                bctcmx(m1, 9) = newDt.Rows(i).Item("Package_HISTORY_NO").ToString '消费序列号
            Next
        Else
            ' An empty result leaves bctcmx as Nothing, which the lookups treat as no cached rows.
            ReDim bctcmx(-1, -1)
            bctcmx = Nothing
        End If
    End Sub

    '====================================================================================
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ' Per the status text, jiance must be "YES" (a member chosen) before the picker opens, and
        ' only its second tab is shown.
        If jiance = "YES" Then
            Selectfuwu1.TabItem2.Visible = True
            Selectfuwu1.TabItem1.Visible = False
            Selectfuwu1.ShowDialog()
        Else
            zhuangtailan.Text = "未选择会员不能操作，请先选择会员！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Handles a service picked in Selectfuwu1. A name already present in DataGridViewX6 is
    ''' refused; otherwise a row is added with 0 in column 2 and 1 in column 3, and the DataRow is
    ''' kept in Tag and currServer2.
    ''' </summary>
    Private Sub Selectfuwu1_SelectServer1(ByVal Product1 As System.Data.DataRow) Handles Selectfuwu1.SelectServer1
        Dim newRowIndex As Integer
        newRowIndex = DataGridViewX6.Rows.Count
        Dim newDt As New DataTable
        zengsongcongfu(Product1)
        If zscf = True Then
            zhuangtailan.Text = "该服务已存在，请删除后再选择！"
            zhuangtailan.ForeColor = Color.Blue
            zengsongchaxun.Focus()
        Else
            DataGridViewX6.Rows.Add()
            With DataGridViewX6.Rows(newRowIndex)
                .Cells(0).Value = Product1.Item("FW_Number")
                .Cells(1).Value = Product1.Item("GROUP_NAME")
                .Cells(2).Value = 0
                .Cells(3).Value = 1
                .Cells(5).Value = Product1.Item("PRODUCT_GROUP_ID")
                .Tag = Product1
            End With
            currServer2 = Product1
        End If
    End Sub
    ''' <summary>
    ''' Sets zscf to True when any DataGridViewX6 row has the same GROUP_NAME in column 1, so
    ''' duplicates are judged by name, not by FW_Number.
    ''' </summary>
    Public Sub zengsongcongfu(ByVal chongfu2 As DataRow)
        zscf = False
        If DataGridViewX6.Rows.Count > 0 Then
            For Each a As DataGridViewRow In DataGridViewX6.Rows
                If a.Cells(1).Value = chongfu2.Item("GROUP_NAME") Then
                    zscf = True
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' A selected row is removed only when its name is not found in column 2 of DataGridViewX5.
    ''' After removal, the column 2 total is recomputed.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If DataGridViewX6.SelectedRows.Count > 0 Then
            chaxunzengsongcunzai()
            If chaxunzscunzai = True Then
                zhuangtailan.Text = "该套餐分类中已被选择，如果要删除请先删除单项！"
                zhuangtailan.ForeColor = Color.Red
            Else
                DataGridViewX6.Rows.Remove(DataGridViewX6.SelectedRows(0))
                jisuanzengsongtaocan()
            End If
        Else
            zhuangtailan.Text = "未选择服务项目，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub
    Private Sub zengsongchaxun_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles zengsongchaxun.KeyPress
        ' Enter in the search box runs the same FW_Number lookup as ButtonX7.
        If e.KeyChar = Chr(13) Then
            ButtonX7_Click(sender, New System.EventArgs)
        End If
    End Sub
    ''' <summary>
    ''' Reads SelectedRows(0), so a selection must exist, as ButtonX1_Click checks. Sets
    ''' chaxunzscunzai to True at the first DataGridViewX5 row whose column 2 text equals the
    ''' selected row's column 1 text.
    ''' </summary>
    Public Sub chaxunzengsongcunzai()
        If DataGridViewX5.Rows.Count > 0 Then
            chaxunzscunzai = False
            For i As Integer = 0 To DataGridViewX5.Rows.Count - 1
                If DataGridViewX6.SelectedRows(0).Cells(1).Value.ToString = DataGridViewX5.Item(2, i).Value.ToString Then
                    chaxunzscunzai = True
                    Exit Sub
                End If
            Next
        Else
            chaxunzscunzai = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds zengsongjinge.Text as the sum of column 2 over all DataGridViewX6 rows, re-reading
    ''' the text with Val on each pass. For example, 0, 30 and 20 give 50, and an empty grid gives
    ''' 0.
    ''' </summary>
    Public Sub jisuanzengsongtaocan()
        If DataGridViewX6.Rows.Count > 0 Then
            zengsongjinge.Text = 0
            For i As Integer = 0 To DataGridViewX6.Rows.Count - 1
                zengsongjinge.Text = Val(zengsongjinge.Text) + DataGridViewX6.Item(2, i).Value
            Next
        Else
            zengsongjinge.Text = 0
        End If
    End Sub
    ''' <summary>
    ''' Returns the first PRODUCT_GROUP row whose FW_Number equals ProudctNo1, or Nothing. Single
    ''' quotes are doubled so the value stays inside the SQL string literal.
    ''' </summary>
    Public Function GetServerzengsong1(ByVal ProudctNo1 As String) As DataRow
        Dim db As New CallaFen.CallaFen(MK.OleConn, "PRODUCT_GROUP")
        Dim dt As New DataTable
        dt = db.Find("", "FW_Number='" + Replace(ProudctNo1, "'", "''") + "'", "")
        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Adds the service typed in zengsongchaxun (trimmed) to DataGridViewX6 with the same cell
    ''' layout as the picker handler. An unknown number shows a message box and a repeated name only
    ''' a status text; both return focus to the box.
    ''' </summary>
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        Dim a As DataRow = GetServerzengsong1(zengsongchaxun.Text.Trim)
        If (a Is Nothing) Then
            MsgBox("   没有找到套餐服务，请确认是否正确！   ", MsgBoxStyle.Information, "会员充值")
            zengsongchaxun.Focus()
            Exit Sub
        End If
        zengsongcongfu(a)
        If zscf = True Then
            zhuangtailan.Text = "该服务已存在，请重新选择！"
            zhuangtailan.ForeColor = Color.Blue
            zengsongchaxun.Focus()
        Else
            Dim newDt As New DataTable
            Dim newRowIndex As Integer
            newRowIndex = DataGridViewX6.Rows.Count
            DataGridViewX6.Rows.Add()
            With DataGridViewX6.Rows(newRowIndex)
                .Cells(0).Value = a.Item("FW_Number")
                .Cells(1).Value = a.Item("GROUP_NAME")
                .Cells(2).Value = 0
                .Cells(3).Value = 1
                .Cells(5).Value = a.Item("PRODUCT_GROUP_ID")
                .Tag = a
            End With
            currServer2 = a
        End If
    End Sub
End Class
