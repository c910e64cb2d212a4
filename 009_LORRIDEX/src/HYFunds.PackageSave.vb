' Saves a member's package recharges and manages the services drawn from those packages. Selected
' packages sit in DataGridViewX2 and their services in DataGridViewX3. Each save routine walks
' DataGridViewX2 and writes every row locally through CallaFen, then again through MK.AddSQL or
' MK.UpdateSQL, passing the home branch office for cross-store members. taocancongfubc must run
' first to fill bccf with a snapshot of Package_table. taocancongfuxiang searches that snapshot
' and leaves its answer in the shared fields TAOCANJC, TCjinge and cishu, which decide whether a
' row is inserted or added onto an existing package. Services enter DataGridViewX3 from the
' selection dialog or as typed numbers, are checked against the chosen packages' group IDs, and
' chaxuncishu keeps each entered use count within the package's purchased count.
Imports System
Imports CallaFen
Imports ZKSaver
Imports ExcelAutoFormat
Imports Microsoft.Win32
Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl

    '------------------------保存充套餐信息---------------------------
    Public Sub SaveTAOCAN()
        Dim myHash As Hashtable
        Dim myRow As DataGridViewRow
        ' Each row is written once through this CallaFen object and once more through MK.
        Dim mytaocan As New CallaFen.CallaFen(MK.OleConn, "Package_table")
        ' Grid columns are 0 FW_Number, 1 GROUP_NAME, 2 Subscription_money, 3 Discount, 4
        ' Paid_in_money, 5 Package_number_of, 6 Amount_owed, 7 Remarks and 8 PRODUCT_GROUP_ID; the
        ' other save routines read the same layout.
        For Each myRow In DataGridViewX2.Rows
            ' bccf is not refreshed inside this loop, so two grid rows with the same group ID that
            ' is missing from the snapshot both take the insert path.
            taocancongfuxiang(myRow.Cells(8).Value, CurrMember.Item("Member_ID"))
            If TAOCANJC = False Then
                myHash = New Hashtable       '新增套餐
                myHash.Add("PRODUCT_GROUP_ID", myRow.Cells(8).Value)
                myHash.Add("Package_HISTORY_NO", FormNo)
                myHash.Add("Member_ID", CurrMember.Item("Member_ID").ToString)
                myHash.Add("FW_Number", myRow.Cells(0).Value.ToString)
                myHash.Add("GROUP_NAME", myRow.Cells(1).Value)
                myHash.Add("Paid_in_money", myRow.Cells(4).Value)
                myHash.Add("Discount", myRow.Cells(3).Value)
                myHash.Add("Subscription_money", myRow.Cells(2).Value)
                myHash.Add("Package_number_of", myRow.Cells(5).Value)
                myHash.Add("Amount_owed", myRow.Cells(6).Value)
                ' In VB a Nothing cell compares equal to vbNullString, so both a Nothing cell and
                ' an empty cell are stored as an empty string.
                If myRow.Cells(7).Value <> vbNullString Then
                    myHash.Add("Remarks", myRow.Cells(7).Value)
                Else
                    myHash.Add("Remarks", "")
                End If
                myHash.Add("Recharge_classification", "充套餐")
                ' Only cross-store members (跨店会员) get Branch_Office1, and only their rows are sent
                ' to MK with the member's branch office.
                If myMemberType = "跨店会员" Then
                    myHash.Add("Branch_Office1", CurrMember.Item("Branch_Office").ToString)
                End If
                mytaocan.Add(myHash)
                ' Package_ID is added after the local insert, so only the copy sent through
                ' MK.AddSQL carries the id that MK.getLastId reads from Package_table.
                myHash.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("Package_table", myHash, CurrMember.Item("Branch_Office"))
                Else
                    MK.AddSQL("Package_table", myHash, "")
                End If
            Else
                myHash = New Hashtable         '更新套餐
                ' The update adds this sale onto the snapshot values: a stored 500 and 10 uses
                ' plus a row of 300 and 5 gives 800 and 15. CLng throws on an empty or non-numeric
                ' cell.
                myHash.Add("Subscription_money", CLng(myRow.Cells(2).Value) + TCjinge)
                myHash.Add("Package_number_of", CLng(myRow.Cells(5).Value) + cishu)
                ' Cross-store members are updated only through MK, with their branch office and
                ' True. All other members are updated locally through CallaFen and then through
                ' MK, with no branch and False.
                If myMemberType = "跨店会员" Then
                    MK.UpdateSQL("Package_table", myHash, "PRODUCT_GROUP_ID=" & myRow.Cells(8).Value & "and Member_ID= '" & CurrMember.Item("Member_ID") & "'and Recharge_classification='充套餐'", CurrMember.Item("Branch_Office"), True)
                Else
                    mytaocan.Update(myHash, "PRODUCT_GROUP_ID=" & myRow.Cells(8).Value & "and Member_ID='" & CurrMember.Item("Member_ID") & "'and Recharge_classification='充套餐'")
                    MK.UpdateSQL("Package_table", myHash, "PRODUCT_GROUP_ID=" & myRow.Cells(8).Value & "and Member_ID= '" & CurrMember.Item("Member_ID") & "'and Recharge_classification='充套餐'", "", False)
                End If
            End If
        Next
        mytaocan = Nothing

        myHash = Nothing
    End Sub
    '------------------------保存充套餐概要------------------------
    Public Sub SaveTAOCANcongzi()
        Dim myHash As Hashtable
        Dim myRow As DataGridViewRow
        ' Writes the summary copy into Package_Schedule. Unlike SaveTAOCAN, a row already present
        ' in the bccf snapshot is skipped here, not updated.
        Dim mytaocan As New CallaFen.CallaFen(MK.OleConn, "Package_Schedule")
        For Each myRow In DataGridViewX2.Rows
            taocancongfuxiang(myRow.Cells(8).Value, CurrMember.Item("Member_ID"))
            If TAOCANJC = False Then
                myHash = New Hashtable       '新增套餐
                myHash.Add("PRODUCT_GROUP_ID", myRow.Cells(8).Value)
                myHash.Add("Package_HISTORY_NO", FormNo)
                myHash.Add("Member_ID", CurrMember.Item("Member_ID").ToString)
                myHash.Add("MEMBER_NO", CurrMember.Item("MEMBER_NO").ToString)
                myHash.Add("MEMBER_NAME", CurrMember.Item("MEMBER_NAME").ToString)
                myHash.Add("FW_Number", myRow.Cells(0).Value.ToString)
                myHash.Add("GROUP_NAME", myRow.Cells(1).Value)
                myHash.Add("Paid_in_money", myRow.Cells(4).Value)
                myHash.Add("Discount", myRow.Cells(3).Value)
                myHash.Add("Subscription_money", myRow.Cells(2).Value)
                myHash.Add("Package_number_of", myRow.Cells(5).Value)
                myHash.Add("Amount_owed", myRow.Cells(6).Value)
                If myRow.Cells(7).Value <> vbNullString Then
                    myHash.Add("Remarks", myRow.Cells(7).Value)
                Else
                    myHash.Add("Remarks", "")
                End If
                myHash.Add("Recharge_classification", "充套餐")
                ' The guide name is stored only when a guide is selected.
                If SHOPPING_GUIDE_ID.SelectedItem IsNot Nothing Then
                    myHash.Add("SHOPPING_GUIDE_NAME", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME"))
                End If
                myHash.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
                ' The time is stored as text, in the format given by Now.ToString.
                myHash.Add("data", Now.ToString)
                If myMemberType = "跨店会员" Then
                    myHash.Add("Branch_Office1", CurrMember.Item("Branch_Office").ToString)
                End If
                mytaocan.Add(myHash)
                ' The id is read from Package_table, not from Package_Schedule, so its value
                ' depends on what was last inserted into Package_table.
                myHash.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("Package_Schedule", myHash, CurrMember.Item("Branch_Office"))
                Else
                    MK.AddSQL("Package_Schedule", myHash, "")
                End If
            End If
        Next
        mytaocan = Nothing

        myHash = Nothing
    End Sub
    '-----------------检查充套餐是否已经存在---------------------------------
    Public Sub taocancongfuxiang(ByVal feileiID As Integer, ByVal huiyuanID As Integer)
        ' TAOCANJC is reset on every call. TCjinge and cishu are reset only when there is no
        ' snapshot, so after a miss they hold the previous values and should be read only when
        ' TAOCANJC is True.
        TAOCANJC = False
        If bccf Is Nothing Then
            TCjinge = 0
            cishu = 0
        Else
            ' UBound of dimension 1 is the row count minus 1, so a three-row snapshot is scanned
            ' at indices 0 to 2.
            Dim result As Integer = UBound(bccf, 1)
            ' The scan does not stop at a match, so if the snapshot holds duplicates the last
            ' matching row wins.
            For bjs As Integer = 0 To result Step 1
                ' Matches compare column 1 Member_ID, column 0 PRODUCT_GROUP_ID and column 10
                ' Recharge_classification, all as strings; only 充套餐 rows count.
                If bccf(bjs, 1) = huiyuanID.ToString And bccf(bjs, 0) = feileiID.ToString And bccf(bjs, 10) = "充套餐" Then
                    ' Columns 6 and 7 hold the stored Subscription_money and Package_number_of,
                    ' which SaveTAOCAN adds the new row's values to.
                    TCjinge = bccf(bjs, 6)
                    cishu = bccf(bjs, 7)
                    TAOCANJC = True
                End If
            Next
        End If
    End Sub
    '-----------------------从数据库中读出套餐表并制成数组-------------------
    Public Sub taocancongfubc()
        ' Rebuilds bccf, the in-memory snapshot that taocancongfuxiang searches. It has to run
        ' before the save routines, and again afterwards if later lookups must see the new rows.
        Dim mydb3 As New CallaFen.CallaFen(MK.OleConn, "Package_table")
        Dim Cdts As DataTable = mydb3.Find("", "", "")
        If Cdts.Rows.Count > 0 Then
            ' The array has eleven columns, 0 to 10, each filled with the field's ToString, so a
            ' DBNull field becomes an empty string.
            ReDim bccf(Cdts.Rows.Count - 1, 10)
            For m = 0 To Cdts.Rows.Count - 1
                bccf(m, 0) = Cdts.Rows(m).Item("PRODUCT_GROUP_ID").ToString
                bccf(m, 1) = Cdts.Rows(m).Item("Member_ID").ToString
                bccf(m, 2) = Cdts.Rows(m).Item("FW_Number").ToString
                bccf(m, 3) = Cdts.Rows(m).Item("GROUP_NAME").ToString
                bccf(m, 4) = Cdts.Rows(m).Item("Paid_in_money").ToString
                bccf(m, 5) = Cdts.Rows(m).Item("Discount").ToString
                bccf(m, 6) = Cdts.Rows(m).Item("Subscription_money").ToString
                bccf(m, 7) = Cdts.Rows(m).Item("Package_number_of").ToString
                bccf(m, 8) = Cdts.Rows(m).Item("Amount_owed").ToString
                bccf(m, 9) = Cdts.Rows(m).Item("Remarks").ToString
                bccf(m, 10) = Cdts.Rows(m).Item("Recharge_classification").ToString
            Next
        Else
            ' When there are no rows, bccf ends up Nothing, which taocancongfuxiang treats as
            ' having no existing packages.
            ReDim bccf(-1, -1)
            bccf = Nothing
        End If
    End Sub

    '-------------------保存套餐明细------------------------------------
    Public Sub SaveTAOCANmingxi()
        Dim myHash As Hashtable
        Dim myRow As DataGridViewRow
        ' Writes one history row for every grid row, with no existence check, stamped with FormNo,
        ' the guide and RegDate.
        Dim mytaocan As New CallaFen.CallaFen(MK.OleConn, "Package_HISTORY")
        If DataGridViewX2.Rows.Count > 0 Then
            For Each myRow In DataGridViewX2.Rows
                myHash = New Hashtable
                myHash.Add("PRODUCT_GROUP_ID", myRow.Cells(8).Value)
                myHash.Add("Package_HISTORY_NO", FormNo)
                myHash.Add("Member_ID", CurrMember.Item("Member_ID").ToString)
                myHash.Add("FW_Number", myRow.Cells(0).Value.ToString)
                myHash.Add("GROUP_NAME", myRow.Cells(1).Value)
                myHash.Add("Paid_in_money", myRow.Cells(4).Value)
                myHash.Add("Discount", myRow.Cells(3).Value)
                myHash.Add("Subscription_money", myRow.Cells(2).Value)
                myHash.Add("Package_number_of", myRow.Cells(5).Value)
                myHash.Add("Amount_owed", myRow.Cells(6).Value)
                If myRow.Cells(7).Value <> vbNullString Then
                    myHash.Add("Remarks", myRow.Cells(7).Value)
                Else
                    myHash.Add("Remarks", "")
                End If
                myHash.Add("Recharge_classification", "充套餐")
                If Me.SHOPPING_GUIDE_ID.Items.Count > 0 Then
                    myHash.Add("SHOPPING_GUIDE_ID", Me.SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"))
                    myHash.Add("SHOPPING_GUIDE_NAME", Me.SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME"))
                End If
                myHash.Add("Package_DATE", RegDate.ToString)
                myHash.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
                If myMemberType = "跨店会员" Then
                    myHash.Add("Branch_Office1", CurrMember.Item("Branch_Office").ToString)
                End If
                mytaocan.Add(myHash)
                myHash.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("Package_table", myHash, CurrMember.Item("Branch_Office"))
                Else
                    MK.AddSQL("Package_table", myHash, "")
                End If
            Next
        End If
        myHash = Nothing
        mytaocan = Nothing
    End Sub
    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        '会员充值模块调用taocanxuanze,将自己已选的套餐和产品的前8位传过去，
        '让taocanxuanze决定哪种可以选，禁用哪种。
        taocanxuanze1.Showtaocan(Localtaocan, chongfuxuanze)
        ' Showtaocan receives the selected group IDs and product numbers before the modal dialog
        ' opens; the chosen numbers come back through the taocanlei event handled below.
        taocanxuanze1.ShowDialog()
    End Sub
    Function chongfuxuanze() As String
        Dim tiaojian As String
        Dim a As Integer
        tiaojian = ""
        If DataGridViewX3.Rows.Count > 0 Then
            For a = 0 To DataGridViewX3.Rows.Count - 1 Step 1
                ' Builds a list with a leading comma: rows S01 and S02 give ",S01,S02", and Mid
                ' from position 2 drops the first comma to return "S01,S02". An empty grid yields
                ' an empty string.
                tiaojian = tiaojian & "," & DataGridViewX3.Item(0, a).Value.ToString
            Next
        End If
        chongfuxuanze = Mid(tiaojian, 2, tiaojian.Length)
    End Function
    '将已选套餐款项做成查询条件
    Function Localtaocan() As String
        Dim tiaojian As String
        Dim a As Integer
        tiaojian = ""
        If DataGridViewX2.Rows.Count > 0 Then
            For a = 0 To DataGridViewX2.Rows.Count - 1 Step 1
                ' Column 8 holds PRODUCT_GROUP_ID, so this is a list of group IDs, joined the same
                ' way as in chongfuxuanze.
                tiaojian = tiaojian & "," & DataGridViewX2.Item(8, a).Value.ToString
            Next
        End If
        Localtaocan = Mid(tiaojian, 2, tiaojian.Length)
    End Function
    '选择套餐保存
    Private Sub taocanxuanze1_taocanlei(ByVal Product1 As String) Handles taocanxuanze1.taocanlei
        ' Keeps the raw comma list, then adds one service row for each number; numbers that are
        ' not found as services add no row.
        taocanNO = Product1
        Dim taocanArry() As String = Product1.Split(",")
        Dim str As String
        For Each str In taocanArry
            tianjiataocan(str)
        Next
    End Sub
    '增加套餐产品
    Sub tianjiataocan(ByVal tcID As String)
        ' The count is taken before Rows.Add, so it is the index the appended row receives.
        Dim myrowID As Integer = DataGridViewX3.Rows.Count
        Dim mydt As New DataTable
        ' Single quotes are doubled so the number can sit inside the SQL literal; only products
        ' typed 服务 match, and only the first result is used.
        mydt = mydb.Find("", "PRODUCT_NO='" & tcID.Replace("'", "''") & "' and PRODUCT_Type='服务'", "")
        ' A row is added only when the lookup finds the number.
        If mydt.Rows.Count > 0 Then
            DataGridViewX3.Rows.Add()
            With DataGridViewX3.Rows.Item(myrowID)
                .Cells(0).Value = mydt.Rows(0).Item("PRODUCT_NO").ToString
                .Cells(1).Value = mydt.Rows(0).Item("PRODUCT_NAME").ToString
                .Cells(2).Value = mydt.Rows(0).Item("GROUP_NAME").ToString
                ' An empty purchase price becomes 0, so the cell is never left blank.
                If mydt.Rows(0).Item("Purchase_PRICE").ToString <> ("") Then
                    .Cells(3).Value = mydt.Rows(0).Item("Purchase_PRICE").ToString
                Else
                    .Cells(3).Value = 0
                End If
                ' Column 4 holds the uses entered for this service and starts at 0. Setting these
                ' cells raises CellValueChanged, which runs the same checks as a user edit.
                .Cells(4).Value = 0
                .Cells(5).Value = "按套餐"
                .Cells(6).Value = mydt.Rows(0).Item("PRODUCT_INFO_ID").ToString
                .Cells(7).Value = mydt.Rows(0).Item("PRODUCT_GROUP_ID").ToString
            End With
        End If
    End Sub
    '判断所选服务项目是不是该套餐内的服务
    '手工输入时判断是否产品，一般用于手工输入判断时；传入一个单号“TCID2”
    Public Sub chaxunxiangmu(ByVal TCID2 As String)
        Dim mydt2 As New DataTable
        ' The flag is reset first so a failed lookup leaves False; BHNO is set only when a match
        ' is found.
        panduantaocan = False
        mydt2 = mydb.Find("", "PRODUCT_NO='" & TCID2.Replace("'", "''") & "' and PRODUCT_Type='服务'", "")
        If mydt2.Rows.Count > 0 Then
            ' The service belongs to a selected package when its PRODUCT_GROUP_ID equals one of
            ' the group IDs in DataGridViewX2.
            Dim tcarray() As String = Localtaocan.Split(",")
            Dim str As String
            For Each str In tcarray
                If mydt2.Rows(0).Item("PRODUCT_GROUP_ID").ToString = str Then
                    panduantaocan = True
                    BHNO = mydt2.Rows(0).Item("PRODUCT_NO").ToString
                    Exit Sub
                End If
            Next
        End If
    End Sub
    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        ' A typed number is added only if it is a service in a selected package and tcqcf is False
        ' after taocancongfu(BHNO). Every branch clears the box and refocuses it for the next
        ' entry.
        chaxunxiangmu(taocanlei.Text.Trim)
        If panduantaocan = True Then
            taocancongfu(BHNO)
            If tcqcf = False Then
                tianjiataocan(taocanlei.Text.Trim)
                zhuangtailan.Text = "充值提示状态栏！"
                zhuangtailan.ForeColor = Color.Black
                taocanlei.Text = ""
                taocanlei.Focus()
            Else
                zhuangtailan.Text = "对不起服务项目已经存在，请重新输入！"
                zhuangtailan.ForeColor = Color.Red
                taocanlei.Text = ""
                taocanlei.Focus()
            End If
        Else
            zhuangtailan.Text = "对不起服务项目不属于所选套餐内，请重新输入！"
            zhuangtailan.ForeColor = Color.Red
            taocanlei.Text = ""
            taocanlei.Focus()
        End If
    End Sub

    Private Sub taocanlei_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles taocanlei.KeyPress
        ' Pressing Enter in the box does the same as clicking ButtonX10.
        If e.KeyChar = Chr(13) Then
            ButtonX10_Click(sender, New System.EventArgs())
        End If
    End Sub
    Private Sub DataGridViewX3_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX3.CellValueChanged
        danlie = e.ColumnIndex
        hang = e.RowIndex
        If DataGridViewX3.Rows.Count > 0 Then
            ' Columns 3 and 4 first go through qudiaobuguifan2; column 4 then checks the remaining
            ' uses.
            If danlie = 3 Then
                qudiaobuguifan2(3, hang)
            ElseIf danlie = 4 Then
                qudiaobuguifan2(4, hang)
                ' chaxuncishu leaves this row out, so subtracting this row's value gives what is
                ' left: a package count of 10, other rows of the same group using 3, and this row
                ' 5 leaves 2.
                If chaxuncishu(hang) - Val(DataGridViewX3.Item(4, hang).Value) >= 0.0 Then
                    zhuangtailan.Text = "您的套餐(" & DataGridViewX3.Item(2, hang).Value & ")总次数还剩余：" & chaxuncishu(hang) - Val(DataGridViewX3.Item(4, hang).Value) & "次"
                    zhuangtailan.ForeColor = Color.Blue
                Else
                    MsgBox("   " & "输入次数超过套餐(" & DataGridViewX3.Item(2, hang).Value & ")购买次数，请重新输入！   ", MsgBoxStyle.Information, "输入错误")
                    ' Resetting the cell to 0 raises CellValueChanged again, which then shows the
                    ' remaining count with this row at 0.
                    DataGridViewX3.Item(4, hang).Value = 0
                End If
            End If
        End If
    End Sub

    Function chaxuncishu(ByVal hang As Integer) As Integer
        Dim remaining As Integer = 0
        Dim ii As Integer
        Dim jj As Integer
        Dim taocancishu As Integer = 0
        Dim huaxiangmuhe As Integer = 0
        Dim str As String = ""
        ' Returns 0 when either grid is empty.
        If DataGridViewX2.Rows.Count > 0 And DataGridViewX3.Rows.Count > 0 Then
            For jj = 0 To DataGridViewX3.Rows.Count - 1
                For ii = 0 To DataGridViewX2.Rows.Count - 1
                    ' Packages are matched to services by group name: for a row index only that
                    ' row's package, otherwise the last matching pair over all rows, sets the
                    ' count and name used below.
                    If (hang < 0 OrElse jj = hang) AndAlso DataGridViewX2.Item(1, ii).Value.ToString = DataGridViewX3.Item(2, jj).Value.ToString Then
                        taocancishu = Val(DataGridViewX2.Item(5, ii).Value)
                        str = DataGridViewX2.Item(1, ii).Value.ToString

                    End If
                Next
            Next

            ' Sums the use counts of service rows in group str. With a row index, that row is left
            ' out so the caller can subtract its new value; with a negative index, every row is
            ' counted.
            If DataGridViewX3.Rows.Count > 0 Then
                For jj = 0 To DataGridViewX3.Rows.Count - 1 Step 1
                    If hang >= 0 Then
                        If str = DataGridViewX3.Item(2, jj).Value.ToString And jj <> hang Then
                            huaxiangmuhe = huaxiangmuhe + Val(DataGridViewX3.Item(4, jj).Value)
                        End If
                    Else
                        If str = DataGridViewX3.Item(2, jj).Value.ToString Then
                            huaxiangmuhe = huaxiangmuhe + Val(DataGridViewX3.Item(4, jj).Value)
                        End If
                    End If
                Next
            End If
            ' sum2 receives the summed use count as a side effect.
            sum2 = huaxiangmuhe
            ' If no package matches, str stays empty and the count stays 0, so the result is 0
            ' minus the uses of rows with an empty group name.
            remaining = taocancishu - huaxiangmuhe
        End If
        chaxuncishu = remaining
    End Function
    Private Sub DataGridViewX3_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewX3.EditingControlShowing
        Dim tb2 As TextBox
        Dim e2 As DataGridViewTextBoxEditingControl
        Dim key2 As EventHandler
        Try
            ' Records that DataGridViewX3 is the grid being edited.
            fuwuliebie = "DataGridViewX3"
            ' Any failing cast, such as an editing control that is not a text box, ends the
            ' handler silently through the empty Catch.
            tb2 = CType(CType(sender, DataGridView).CurrentCell.DataGridView.EditingControl, TextBox)
            e2 = CType(e.Control, DataGridViewTextBoxEditingControl)

            e2.SelectAll()
            ' The editing control is reused between edits, so the handler is removed before it is
            ' added again; this keeps it attached only once.
            RemoveHandler e2.KeyPress, AddressOf Cells_KeyPress
            AddHandler e2.KeyPress, AddressOf Cells_KeyPress
            key2 = AddressOf Me.control_TextChanged
        Catch
        End Try
    End Sub
End Class
