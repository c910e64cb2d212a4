Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------

#Region "赠送"
    ''' <summary>
    ''' Stores the edited column and row in zsdanlie and zshang, then acts only on column 2 (amount)
    ''' or column 3 (count). The cell is cleaned first by qudiaobuguifanzzs2. Any value that method
    ''' writes back raises CellValueChanged again for the same cell, so this handler can run more
    ''' than once per edit.
    ''' </summary>
    Private Sub DataGridViewX6_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX6.CellValueChanged
        zsdanlie = e.ColumnIndex
        zshang = e.RowIndex
        Dim giftAmount As String = 0
        If DataGridViewX6.Rows.Count > 0 Then
            If zsdanlie = 2 Then
                Call qudiaobuguifanzzs2(2, zshang)
                ' The total is rebuilt from every row, not adjusted by the one edit, so it must
                ' start from 0 here.
                Me.zengsongjinge.Text = 0
                Dim i As Integer = 0                           '统计顾客充值
                While i <= DataGridViewX6.Rows.Count - 1
                    giftAmount = DataGridViewX6(2, i).Value
                    ' Adds one row at a time and rounds to two decimals at each step. For rows of
                    ' 10 and 5.5 the label goes 0, then 10, then 15.5.
                    Me.zengsongjinge.Text = Math.Round(Val(Me.zengsongjinge.Text) + giftAmount, 2)
                    i = i + 1
                End While
            ElseIf zsdanlie = 3 Then
                Call qudiaobuguifanzzs2(3, zshang)
                If DataGridViewX5.Rows.Count > 0 Then
                    ' Count edits are checked only while DataGridViewX5 has rows. A negative
                    ' zschaxuncishu(-1) result is reported as not enough uses left.
                    If zschaxuncishu(-1) >= 0 Then '检查套餐次数
                        Me.zhuangtailan.Text = "您的套餐(" & DataGridViewX6(1, zshang).Value & ")总次数还剩余：" & zschaxuncishu(-1) & "次"
                        Me.zhuangtailan.ForeColor = Color.Blue
                    Else
                        MsgBox("   输入套餐(" & DataGridViewX6(1, zshang).Value & ")购买次数不足，请重新输入！   ", MsgBoxStyle.Information, "输入错误")
                        ' Writes zssum2 back into the count cell. That write raises this handler
                        ' again, for column 3.
                        DataGridViewX6(3, zshang).Value = zssum2
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub DataGridViewX6_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewX6.EditingControlShowing
        Try
            ' Marks DataGridViewX6 as the grid being edited, for code that reads fuwuliebie.
            fuwuliebie = "DataGridViewX6"
            ' If the editing control is not a TextBox, the cast throws. The empty Catch then ends
            ' the method, so the key handler below is not attached.
            Dim objTextBox As TextBox = CType(sender, DataGridView).CurrentCell.DataGridView.EditingControl
            Dim txt As DataGridViewTextBoxEditingControl = e.Control
            txt.SelectAll()
            ' The editing control can be reused between cells. Removing the handler before adding
            ' it keeps Cells_KeyPress attached once, not once per edit.
            RemoveHandler txt.KeyPress, AddressOf Cells_KeyPress
            AddHandler txt.KeyPress, AddressOf Cells_KeyPress
            Dim MyHandler As EventHandler = New EventHandler(AddressOf control_TextChanged)
        Catch ex As Exception
        End Try
    End Sub
    '现金,刷卡,转帐
    Public Sub qudiaobuguifanzzs2(ByVal a As Integer, ByVal b As Integer)
        ' Normalizes the typed text in cell (a, b) of DataGridViewX6, where a is the column and b
        ' the row. A row of -1 does nothing. Decimal forms are completed or trimmed, and text with
        ' an inner zero goes through Val. Placeholder values become 0, and a minus sign anywhere
        ' but the first character is rejected.
        Dim pos1 As Integer '负数判断计数器
        Dim sarray() As String
        Dim sum1 As Integer = 0 '计数器
        Dim hang = DataGridViewX6.Rows.Count

        If b <> -1 Then
            ' chaxunstr keeps the text as typed. The later zero and minus scans read this copy
            ' even after the cell has been rewritten.
            Dim chaxunstr As String = DataGridViewX6(a, b).Value
            If InStr(DataGridViewX6(a, b).Value, ".", CompareMethod.Binary) > 0 Then
                sarray = chaxunstr.Split(".")
                ' Only the part after the first dot is checked. "-.5" becomes "-0.5", ".5" becomes
                ' "0.5", and "12." loses its last character to become "12".
                If sarray(0) = "-" And sarray(1).Length > 0 Then
                    DataGridViewX6(a, b).Value = "-0." & sarray(1)
                ElseIf sarray(0) = "" And sarray(1).Length > 0 Then
                    DataGridViewX6(a, b).Value = "0." & sarray(1)
                ElseIf sarray(1).Length <= 0 Then
                    DataGridViewX6(a, b).Value = Mid(DataGridViewX6(a, b).Value, 1, Len(DataGridViewX6(a, b).Value) - 1)
                End If
            Else
                ' Counts "0" characters from position 2 onward, because pos1 is raised to 2 before
                ' the first InStr. For "007" the zero at position 2 is found, sum1 becomes 1 and
                ' the cell becomes Val("007") = 7. For "05" no zero is found after the first
                ' character, so the text stays "05".
                pos1 = 1
                While pos1 <> 0
                    pos1 += 1
                    pos1 = InStr(pos1, chaxunstr, "0", CompareMethod.Text)
                    If pos1 <> 0 Then
                        sum1 += 1
                    End If
                End While
                If sum1 >= 1 Then
                    DataGridViewX6(a, b).Value = Val(DataGridViewX6(a, b).Value)
                End If
            End If
            ' Under VB comparison rules an empty string also equals Nothing here. A lone "." that
            ' was trimmed to "" above therefore ends as 0, like "-", "." and "-0".
            If DataGridViewX6(a, b).Value = Nothing Then
                DataGridViewX6(a, b).Value = 0
            ElseIf DataGridViewX6(a, b).Value.ToString = "-" Then
                DataGridViewX6(a, b).Value = 0
            ElseIf DataGridViewX6(a, b).Value.ToString = "." Then
                DataGridViewX6(a, b).Value = 0
            ElseIf DataGridViewX6(a, b).Value.ToString = "-0" Then
                DataGridViewX6(a, b).Value = 0
            End If
            '负数的判断
            If InStr(DataGridViewX6(a, b).Value, "-", CompareMethod.Binary) > 0 Then
                sum1 = 0
                pos1 = 1
                While pos1 <> 0
                    pos1 += 1
                    pos1 = InStr(pos1, chaxunstr, "-", CompareMethod.Text)
                    If pos1 <> 0 Then
                        sum1 += 1
                    End If
                End While
                If sum1 >= 1 Then
                    MsgBox("   输入格式错误，请重新输入！   ", MsgBoxStyle.Information, "格式错误")
                    zhuangtailan.Text = "输入格式错误，请重新输入！"
                    zhuangtailan.ForeColor = Color.Blue
                    DataGridViewX6(a, b).Value = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves each gift row into Package_table. zengsongcongfuxiang runs first for the row's product
    ''' group (cell 5) and the current member. That call sets TAOCANZS, zsjinge and zscishu. A match
    ''' updates the member's existing gift record; otherwise a new record is inserted.
    ''' </summary>
    Public Sub SaveZENGSONG()
        Dim lsparams As Hashtable
        Dim row As DataGridViewRow
        Dim lsdb As New CallaFen.CallaFen(MK.OleConn, "Package_table")
        For Each row In DataGridViewX6.Rows
            zengsongcongfuxiang(row.Cells(5).Value, CurrMember.Item("Member_ID"))
            If TAOCANZS = False Then
                lsparams = New Hashtable
                lsparams.Add("PRODUCT_GROUP_ID", row.Cells(5).Value)
                lsparams.Add("Package_HISTORY_NO", FormNo)
                lsparams.Add("Member_ID", CurrMember.Item("Member_ID").ToString)
                lsparams.Add("FW_Number", row.Cells(0).Value.ToString)
                lsparams.Add("GROUP_NAME", row.Cells(1).Value)
                lsparams.Add("Subscription_money", row.Cells(2).Value)
                lsparams.Add("Package_number_of", row.Cells(3).Value)
                If row.Cells(4).Value <> Nothing Then
                    lsparams.Add("Remarks", row.Cells(4).Value)
                Else
                    lsparams.Add("Remarks", "")
                End If
                lsparams.Add("Recharge_classification", "赠送")
                If myMemberType = "跨店会员" Then
                    lsparams.Add("Branch_Office1", CurrMember.Item("Branch_Office").ToString)
                End If
                ' Package_ID is added only after lsdb.Add. The local insert therefore does not
                ' carry it, while the MK.AddSQL call below does.
                lsdb.Add(lsparams)
                lsparams.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
                If myMemberType = "跨店会员" Then
                    ' Cross-store members pass their own Branch_Office to MK.AddSQL; other members
                    ' pass an empty branch.
                    MK.AddSQL("Package_table", lsparams, CurrMember.Item("Branch_Office")) 'zs1 会员所在店铺
                Else
                    MK.AddSQL("Package_table", lsparams, "")
                End If
            Else
                lsparams = New Hashtable
                ' New totals are the typed values plus the stored ones: stored 100 and 3 times
                ' plus typed 50 and 2 gives 150 and 5. The amount keeps its decimals, so a typed
                ' 12.5 counts as 12.5.
                lsparams.Add("Subscription_money", CDec(row.Cells(2).Value) + zsjinge)
                ' The count goes through CLng, so a fractional count is rounded to a whole number:
                ' a typed 2.6 counts as 3.
                lsparams.Add("Package_number_of", CLng(row.Cells(3).Value) + zscishu)
                If myMemberType = "跨店会员" Then
                    ' Rows are picked by product group, member and the "赠送" classification.
                    ' Cross-store members get only the MK.UpdateSQL call with their branch and
                    ' True. Other members get both the local lsdb.Update and MK.UpdateSQL with an
                    ' empty branch and False.
                    MK.UpdateSQL("Package_table", lsparams, "PRODUCT_GROUP_ID=" & row.Cells(5).Value & " and Member_ID= '" & CurrMember.Item("Member_ID") & "'and Recharge_classification='赠送'", CurrMember.Item("Branch_Office"), True)
                Else
                    lsdb.Update(lsparams, "PRODUCT_GROUP_ID=" & row.Cells(5).Value & " and Member_ID='" & CurrMember.Item("Member_ID") & "'and Recharge_classification='赠送'")
                    MK.UpdateSQL("Package_table", lsparams, "PRODUCT_GROUP_ID=" & row.Cells(5).Value & " and Member_ID= '" & CurrMember.Item("Member_ID") & "'and Recharge_classification='赠送'", "", False)
                End If
            End If
        Next
        lsdb = Nothing
        lsparams = Nothing
    End Sub
    ''' <summary>
    ''' Writes one log row per gift row into Package_Schedule. Besides the values saved by
    ''' SaveZENGSONG, each row holds the member number and name, the guide name, the operator and
    ''' the current time as text.
    ''' </summary>
    Public Sub SaveZENGSONGcong()
        Dim lsparams As Hashtable
        Dim row As DataGridViewRow
        Dim lsdb As New CallaFen.CallaFen(MK.OleConn, "Package_Schedule")
        For Each row In DataGridViewX6.Rows
            '写入log                
            lsparams = New Hashtable
            lsparams.Add("PRODUCT_GROUP_ID", row.Cells(5).Value)
            lsparams.Add("Package_HISTORY_NO", FormNo)
            lsparams.Add("Member_ID", CurrMember.Item("Member_ID").ToString)
            lsparams.Add("MEMBER_NO", CurrMember.Item("MEMBER_NO").ToString)
            lsparams.Add("MEMBER_NAME", CurrMember.Item("MEMBER_NAME").ToString)
            lsparams.Add("FW_Number", row.Cells(0).Value.ToString)
            lsparams.Add("GROUP_NAME", row.Cells(1).Value)
            lsparams.Add("Subscription_money", row.Cells(2).Value)
            lsparams.Add("Package_number_of", row.Cells(3).Value)
            If row.Cells(4).Value <> Nothing Then
                lsparams.Add("Remarks", row.Cells(4).Value)
            Else
                lsparams.Add("Remarks", "")
            End If
            lsparams.Add("Recharge_classification", "赠送")
            ' Reads the tag of the selected guide with no check. A guide must be selected before
            ' this runs, because SelectedItem is Nothing otherwise.
            lsparams.Add("SHOPPING_GUIDE_NAME", Me.SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME"))
            lsparams.Add("OPERATOR_ID", caozuoyuan1)
            lsparams.Add("data", Now.ToString)
            If myMemberType = "跨店会员" Then
                lsparams.Add("Branch_Office1", CurrMember.Item("Branch_Office").ToString)                        '跨店员工存储员工所在店铺(解决跨店交易产生报表问题)
            End If
            lsdb.Add(lsparams)
            ' The id attached here is read from Package_table, not Package_Schedule. As in
            ' SaveZENGSONG, it is added only after the local insert.
            lsparams.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
            If myMemberType = "跨店会员" Then
                MK.AddSQL("Package_Schedule", lsparams, CurrMember.Item("Branch_Office")) 'zs1 会员所在店铺
            Else
                MK.AddSQL("Package_Schedule", lsparams, "")
            End If
        Next
        lsdb = Nothing
        lsparams = Nothing
    End Sub

    ''' <summary>
    ''' Searches the bccf table for a row whose column 1 is the member, column 0 is the product
    ''' group and column 10 is "赠送". TAOCANZS tells the caller whether one was found. On a match,
    ''' the stored count comes from column 7 and the stored amount from column 6.
    ''' </summary>
    Public Sub zengsongcongfuxiang(ByVal feileiID As Integer, ByVal huiyuanID As Integer)
        TAOCANZS = False
        Dim i As Integer
        Dim UB As Integer
        ' With no table loaded, both stored values are zeroed. When a table exists but has no
        ' match, zscishu and zsjinge keep their earlier values, and only TAOCANZS = False stops
        ' SaveZENGSONG from using them.
        If bccf Is Nothing Then
            zscishu = 0
            zsjinge = 0
        Else
            ' UBound gives the last index of the first dimension, so every row is visited. The
            ' loop does not stop at a match, so the last matching row sets the values.
            UB = UBound(bccf)
            i = 0
            While i <= UB
                If bccf(i, 1) = huiyuanID.ToString And bccf(i, 0) = feileiID.ToString And bccf(i, 10) = "赠送" Then
                    zscishu = bccf(i, 7)
                    zsjinge = bccf(i, 6)
                    TAOCANZS = True
                End If
                i = i + 1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Writes one detail row per gift row to Package_HISTORY through lsdb, along with the guide and
    ''' operator. The same parameters, with Package_ID added afterwards, are then passed to
    ''' MK.AddSQL under the Package_table name.
    ''' </summary>
    Public Sub SaveZENGSONGmingxi()
        Dim lsparams As Hashtable
        Dim row As DataGridViewRow
        Dim lsdb As New CallaFen.CallaFen(MK.OleConn, "Package_HISTORY")
        If DataGridViewX6.Rows.Count > 0 Then
            For Each row In DataGridViewX6.Rows
                lsparams = New Hashtable
                lsparams.Add("PRODUCT_GROUP_ID", row.Cells(5).Value)
                lsparams.Add("Package_HISTORY_NO", FormNo)
                lsparams.Add("Member_ID", CurrMember.Item("Member_ID").ToString)
                lsparams.Add("FW_Number", row.Cells(0).Value.ToString)
                lsparams.Add("GROUP_NAME", row.Cells(1).Value)
                lsparams.Add("Subscription_money", row.Cells(2).Value)
                lsparams.Add("Package_number_of", row.Cells(3).Value)
                If row.Cells(4).Value <> Nothing Then
                    lsparams.Add("Remarks", row.Cells(4).Value)
                Else
                    lsparams.Add("Remarks", "")
                End If
                lsparams.Add("Recharge_classification", "赠送")
                ' Guide fields are added only when the guide list has items. With an empty list
                ' these two columns are left out of the record.
                If SHOPPING_GUIDE_ID.Items.Count > 0 Then
                    lsparams.Add("SHOPPING_GUIDE_ID", Me.SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"))
                    lsparams.Add("SHOPPING_GUIDE_NAME", Me.SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME"))

                End If
                ' Package_DATE receives FormNo, the same value stored in Package_HISTORY_NO.
                lsparams.Add("Package_DATE", FormNo)
                lsparams.Add("OPERATOR_ID", caozuoyuan1)
                If myMemberType = "跨店会员" Then
                    lsparams.Add("Branch_Office1", CurrMember.Item("Branch_Office").ToString)                        '跨店员工存储员工所在店铺(解决跨店交易产生报表问题)
                End If
                lsdb.Add(lsparams)
                lsparams.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("Package_table", lsparams, CurrMember.Item("Branch_Office")) 'zs1 会员所在店铺
                Else
                    MK.AddSQL("Package_table", lsparams, "")
                End If
            Next
        End If
        lsdb = Nothing
        lsparams = Nothing
    End Sub

    Private Sub ButtonX18_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX18.Click
        ' The dialog gets two comma lists: the product group ids already in DataGridViewX6 and the
        ' product numbers already in DataGridViewX5. What the user picks comes back through the
        ' taocanzengsong event.
        taocanxuanze2.Showtaocan(zsLocaltaocan(), zschongfuxuanze()) '本单显示过滤套餐（用于计算统计表内套餐剩余次数）,已经被选择的套餐号码列
        taocanxuanze2.ShowDialog()
    End Sub
    ''' <summary>
    ''' Joins column 0 of every DataGridViewX5 row with commas. The loop builds a leading comma that
    ''' Mid then drops: rows "P1" and "P2" give ",P1,P2" and return "P1,P2". An empty grid returns
    ''' "".
    ''' </summary>
    Public Function zschongfuxuanze() As String
        Dim i As Integer
        Dim chongfu As String = ""
        If DataGridViewX5.Rows.Count > 0 Then
            For i = 0 To DataGridViewX5.Rows.Count - 1
                chongfu = chongfu & "," & DataGridViewX5.Item(0, i).Value.ToString
            Next
        End If
        Return Mid(chongfu, 2, chongfu.Length)
    End Function
    ''' <summary>
    ''' Does the same for column 5 (product group id) of DataGridViewX6. chaxunzsxiangmu splits this
    ''' result to test group membership.
    ''' </summary>
    Public Function zsLocaltaocan() As String
        Dim i As Integer
        Dim chongfu As String = ""
        If DataGridViewX6.Rows.Count > 0 Then
            For i = 0 To DataGridViewX6.Rows.Count - 1
                chongfu = chongfu & "," & DataGridViewX6.Item(5, i).Value.ToString
            Next
        End If
        Return Mid(chongfu, 2, chongfu.Length)
    End Function
    ''' <summary>
    ''' Receives the chosen product numbers as one comma string. The raw string is kept in
    ''' zengsongtaocanNO, and each part is added as a row through zengsongtaocan.
    ''' </summary>
    Private Sub taocanxuanze2_taocanzengsong(ByVal Product2 As String) Handles taocanxuanze2.taocanzengsong
        zengsongtaocanNO = Product2
        Dim tsxm As String() = Product2.Split(",")
        Dim tc1 As String
        For Each tc1 In tsxm
            '向消费单身写入数据
            zengsongtaocan(tc1)
        Next
    End Sub
    ''' <summary>
    ''' Looks up a service product by its number, doubling any single quote so that it stays inside
    ''' the SQL literal. If no product matches, no row is added.
    ''' </summary>
    Public Sub zengsongtaocan(ByVal tcID As String)
        Dim i As Integer
        ' The row count is read before Rows.Add. When the grid has no new-row placeholder, this
        ' index is the appended row.
        i = DataGridViewX5.Rows.Count
        Dim dtb As New DataTable
        dtb = mydb.Find("", "PRODUCT_NO='" & Replace(tcID, "'", "''") & "' and PRODUCT_Type='" & "服务" & "'", "")
        If dtb.Rows.Count = 0 Then Exit Sub
        DataGridViewX5.Rows.Add()
        With DataGridViewX5.Rows(i)
            If dtb.Rows.Count > 0 Then
                .Cells(0).Value = dtb.Rows(0)("PRODUCT_NO").ToString
                .Cells(1).Value = dtb.Rows(0)("PRODUCT_NAME").ToString
                .Cells(2).Value = dtb.Rows(0)("GROUP_NAME").ToString
                ' An empty purchase price is stored as 0 rather than as an empty cell.
                If dtb.Rows(0)("Purchase_PRICE").ToString <> "" Then
                    .Cells(3).Value = dtb.Rows(0)("Purchase_PRICE").ToString
                Else
                    .Cells(3).Value = 0
                End If
                ' New rows start with 0 in column 4 and are marked "赠送" in column 5. Column 7
                ' holds the product group id from the lookup.
                .Cells(4).Value = 0
                .Cells(5).Value = "赠送"
                .Cells(6).Value = dtb.Rows(0)("PRODUCT_INFO_ID").ToString
                .Cells(7).Value = dtb.Rows(0)("PRODUCT_GROUP_ID").ToString '套餐ID0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Clears panduanzstaocan, then sets it only if the typed product exists and its group id is
    ''' among those in DataGridViewX6. On success, BHNOZS is set to the product number, which
    ''' zstaocancongfu then needs. On failure, BHNOZS keeps its old value.
    ''' </summary>
    Public Sub chaxunzsxiangmu(ByVal TCID2 As String)
        Dim dtb As New DataTable
        panduanzstaocan = False
        dtb = mydb.Find("", "PRODUCT_NO='" & Replace(TCID2, "'", "''") & "' and PRODUCT_Type='" & "服务" & "'", "")
        If dtb.Rows.Count > 0 Then
            Dim tsxm As String() = zsLocaltaocan.Split(",")
            Dim tc1 As String
            For Each tc1 In tsxm
                If dtb.Rows(0)("PRODUCT_GROUP_ID").ToString = tc1 Then
                    panduanzstaocan = True
                    BHNOZS = dtb.Rows(0)("PRODUCT_NO").ToString
                    Exit Sub
                End If
            Next
        End If
    End Sub
    Private Sub ButtonX19_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX19.Click
        ' Order matters: the group test must run first, because it sets the flag and BHNOZS used
        ' by the duplicate check. Every outcome clears the input box and returns focus to it, so
        ' the next number can be typed at once.
        chaxunzsxiangmu(Me.zengsonglei.Text.Trim)
        '判断输入的套餐是否存在选择的套餐和项目内
        If panduanzstaocan = True Then
            zstaocancongfu(BHNOZS)
            If zsqcf = False Then
                zengsongtaocan(Me.zengsonglei.Text.Trim)
                Me.zhuangtailan.Text = "充值提示状态栏！"
                Me.zhuangtailan.ForeColor = Color.Black
                Me.zengsonglei.Text = ""
                Me.zengsonglei.Focus()
            Else
                Me.zhuangtailan.Text = "对不起服务项目已经存在，请重新输入！"
                Me.zhuangtailan.ForeColor = Color.Red
                Me.zengsonglei.Text = ""
                Me.zengsonglei.Focus()
            End If
        Else
            Me.zhuangtailan.Text = "对不起服务项目不属于所选套餐内，请重新输入！"
            Me.zhuangtailan.ForeColor = Color.Red
            Me.zengsonglei.Text = ""
            Me.zengsonglei.Focus()
        End If
    End Sub
    Private Sub zengsonglei_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles zengsonglei.KeyPress
        ' Enter (character 13) runs the same add path as the button.
        If e.KeyChar = Chr(13) Then
            ButtonX19_Click(sender, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Sets zsqcf when any DataGridViewX5 row already has this product number in column 0. The loop
    ''' checks every row and does not stop at the first match.
    ''' </summary>
    Public Sub zstaocancongfu(ByVal chongfu1 As String)
        zsqcf = False
        If DataGridViewX5.Rows.Count > 0 Then
            For Each row As DataGridViewRow In DataGridViewX5.Rows
                If row.Cells(0).Value = chongfu1 Then
                    zsqcf = True
                End If
            Next
        End If
    End Sub
#End Region
End Class
