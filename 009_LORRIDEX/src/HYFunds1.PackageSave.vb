' Saves a member's package purchases from the form's package grid and builds the per-visit list of
' services drawn from those packages. Each save routine walks the rows of DataGridViewX2 and uses
' the bccf cache, filled by taocancongfubc, through taocancongfuxiang. That check sets the shared
' fields TAOCANJC, TCjinge and cishu, which decide whether a package is inserted or its money and
' count are added to the stored values. Every record goes both to a local CallaFen table object
' and to MK, which takes a branch office for cross-store members. Services are added to
' DataGridViewX3 only when their group is one of the packages in DataGridViewX2, and each entered
' count is checked against what the package has left.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.CheckBox
Imports System.Windows.Forms.ListViewItem
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form


    ''==================================插入会员套餐信息=====================================
    Public Sub SaveTAOCAN()
        ' The hashtable is rebuilt for each row, so no field from one grid row carries over to the
        ' next. Grid columns map as 0 FW_Number, 1 GROUP_NAME, 2 Subscription_money, 3 Discount, 4
        ' Paid_in_money, 5 Package_number_of, 6 Amount_owed, 7 Remarks, 8 PRODUCT_GROUP_ID.
        Dim htbaocun As Hashtable
        Dim tcmingxi As New CallaFen.CallaFen(MK.OleConn, "Package_table")
        Dim vDGVRow As DataGridViewRow
        For Each vDGVRow In DataGridViewX2.Rows
            ' Sets TAOCANJC, TCjinge and cishu for this row's package group and the current
            ' member. These are read from the bccf cache, so they reflect the table as of the last
            ' taocancongfubc call.
            taocancongfuxiang(vDGVRow.Cells(8).Value, CurrMember("Member_ID"))
            '====================不存在同类项目则增加，否则更新项目套餐信息========================
            If Not TAOCANJC Then
                htbaocun = New Hashtable
                htbaocun.Add("PRODUCT_GROUP_ID", vDGVRow.Cells(8).Value)
                htbaocun.Add("Package_HISTORY_NO", FormNo)
                htbaocun.Add("Member_ID", CurrMember("Member_ID").ToString)
                htbaocun.Add("FW_Number", vDGVRow.Cells(0).Value.ToString)
                htbaocun.Add("GROUP_NAME", vDGVRow.Cells(1).Value)
                htbaocun.Add("Paid_in_money", vDGVRow.Cells(4).Value)
                htbaocun.Add("Discount", vDGVRow.Cells(3).Value)
                htbaocun.Add("Subscription_money", vDGVRow.Cells(2).Value)
                htbaocun.Add("Package_number_of", vDGVRow.Cells(5).Value)
                htbaocun.Add("Amount_owed", vDGVRow.Cells(6).Value)
                ' In VB an empty string also compares equal to Nothing here, so a blank or missing
                ' remark is stored as an empty string and the key is always present.
                If vDGVRow.Cells(7).Value <> Nothing Then
                    htbaocun.Add("Remarks", vDGVRow.Cells(7).Value)
                Else
                    htbaocun.Add("Remarks", "")
                End If
                htbaocun.Add("Recharge_classification", "充套餐")
                If myMemberType = "跨店会员" Then htbaocun.Add("Branch_Office1", CurrMember("Branch_Office").ToString)

                ' The local insert runs before Package_ID is added, so only the MK copy carries
                ' the ID taken from getLastId.
                tcmingxi.Add(htbaocun)
                htbaocun.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
                If myMemberType = "跨店会员" Then
                    ' Cross-store members are written to their own branch office; everyone else
                    ' passes an empty branch.
                    MK.AddSQL("Package_table", htbaocun, CurrMember("Branch_Office"))
                Else
                    MK.AddSQL("Package_table", htbaocun, "")
                End If

            Else
                htbaocun = New Hashtable
                ' The new total is the grid value plus the cached stored value, for example 500 in
                ' the grid plus 300 already held gives 800. cishu is added to the count the same
                ' way.
                htbaocun.Add("Subscription_money", CLng(vDGVRow.Cells(2).Value) + TCjinge)
                htbaocun.Add("Package_number_of", CLng(vDGVRow.Cells(5).Value) + cishu)
                If myMemberType = "跨店会员" Then
                    ' For cross-store members only the MK copy is updated. The local table is
                    ' updated only in the other branch.
                    MK.UpdateSQL("Package_table", htbaocun, "PRODUCT_GROUP_ID=" & vDGVRow.Cells(8).Value & "and Member_ID= '" & CurrMember("Member_ID") & "'and Recharge_classification='充套餐'", CurrMember("Branch_Office"), True)
                Else
                    tcmingxi.Update(htbaocun, "PRODUCT_GROUP_ID=" & vDGVRow.Cells(8).Value & "and Member_ID='" & CurrMember("Member_ID") & "'and Recharge_classification='充套餐'")
                    MK.UpdateSQL("Package_table", htbaocun, "PRODUCT_GROUP_ID=" & vDGVRow.Cells(8).Value & "and Member_ID= '" & CurrMember("Member_ID") & "'and Recharge_classification='充套餐'", "", False)
                End If
            End If
        Next
        tcmingxi = Nothing
        htbaocun = Nothing
    End Sub
    Public Sub SaveTAOCANcongzi()
        Dim htbaocun As Hashtable
        Dim tcjllist As New CallaFen.CallaFen(MK.OleConn, "Package_Schedule")
        Dim vDGVRow As DataGridViewRow
        For Each vDGVRow In DataGridViewX2.Rows
            ' Uses the same duplicate check as SaveTAOCAN, so a schedule row is written only for
            ' packages the member does not already hold. Existing packages get no schedule entry
            ' at all.
            taocancongfuxiang(vDGVRow.Cells(8).Value, CurrMember("Member_ID"))
            If Not TAOCANJC Then
                htbaocun = New Hashtable
                htbaocun.Add("PRODUCT_GROUP_ID", vDGVRow.Cells(8).Value)
                htbaocun.Add("Package_HISTORY_NO", FormNo)
                htbaocun.Add("Member_ID", CurrMember("Member_ID").ToString)
                htbaocun.Add("MEMBER_NO", CurrMember("MEMBER_NO").ToString)
                htbaocun.Add("MEMBER_NAME", CurrMember("MEMBER_NAME").ToString)
                htbaocun.Add("FW_Number", vDGVRow.Cells(0).Value.ToString)
                htbaocun.Add("GROUP_NAME", vDGVRow.Cells(1).Value)
                htbaocun.Add("Paid_in_money", vDGVRow.Cells(4).Value)
                htbaocun.Add("Discount", vDGVRow.Cells(3).Value)
                htbaocun.Add("Subscription_money", vDGVRow.Cells(2).Value)
                htbaocun.Add("Package_number_of", vDGVRow.Cells(5).Value)
                htbaocun.Add("Amount_owed", vDGVRow.Cells(6).Value)
                If vDGVRow.Cells(7).Value <> Nothing Then
                    htbaocun.Add("Remarks", vDGVRow.Cells(7).Value)
                Else
                    htbaocun.Add("Remarks", "")
                End If
                htbaocun.Add("Recharge_classification", "充套餐")
                ' The guide name is added only when a guide is selected, so the key can be missing
                ' from the record.
                If SHOPPING_GUIDE_ID.SelectedItem IsNot Nothing Then htbaocun.Add("SHOPPING_GUIDE_NAME", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME"))
                htbaocun.Add("OPERATOR_ID", caozuoyuan1)
                htbaocun.Add("data", Now.ToString)
                If myMemberType = "跨店会员" Then htbaocun.Add("Branch_Office1", CurrMember("Branch_Office").ToString)
                tcjllist.Add(htbaocun)
                ' The ID comes from Package_table, not Package_Schedule, so the schedule row
                ' points at the latest package ID.
                htbaocun.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("Package_Schedule", htbaocun, CurrMember("Branch_Office"))
                Else
                    MK.AddSQL("Package_Schedule", htbaocun, "")
                End If

            End If
        Next
        tcjllist = Nothing
        htbaocun = Nothing
    End Sub

    ''' <summary>
    ''' Scans every cached row without stopping early, so when several rows match the member, the
    ''' group and "充套餐", the last match's amount and count win. TAOCANJC is cleared first, so it
    ''' ends True only if some row matched.
    ''' </summary>
    Public Sub taocancongfuxiang(ByVal feileiID As Integer, ByVal huiyuanID As Integer)
        Dim difang As Integer '存放地方
        Dim m As Integer

        TAOCANJC = False
        ' A Nothing cache means Package_table was empty when last loaded, so the amount and count
        ' are zeroed and no match is reported.
        If bccf Is Nothing Then
            TCjinge = 0
            cishu = 0
        Else
            ' UBound on dimension 1 gives the last row index of the 11-column cache.
            difang = UBound(bccf, 1)
            For m = 0 To difang
                If bccf(m, 1) = huiyuanID.ToString And bccf(m, 0) = feileiID.ToString And bccf(m, 10) = "充套餐" Then
                    TCjinge = CInt(bccf(m, 6))
                    cishu = CInt(bccf(m, 7))
                    TAOCANJC = True
                End If
            Next
        End If

    End Sub
    '==================================复制套餐信息=====================================
    Public Sub taocancongfubc()
        ' Loads the whole Package_table, with no filter, into bccf as strings. Columns 0 to 10
        ' follow the field order used by taocancongfuxiang, so index 1 is the member, 0 the group,
        ' 6 the amount, 7 the count and 10 the classification.
        Dim packages As DataTable
        Dim l As Integer

        Dim packageDb As New CallaFen.CallaFen(MK.OleConn, "Package_table")
        packages = packageDb.Find("", "", "")
        If packages.Rows.Count > 0 Then
            ReDim bccf(packages.Rows.Count - 1, 10)
            For l = 0 To packages.Rows.Count - 1
                ' m is not declared in this method, so this writes the form-level m.
                m = l
                bccf(m, 0) = packages.Rows(l)("PRODUCT_GROUP_ID").ToString
                bccf(m, 1) = packages.Rows(l)("Member_ID").ToString
                bccf(m, 2) = packages.Rows(l)("FW_Number").ToString
                bccf(m, 3) = packages.Rows(l)("GROUP_NAME").ToString
                bccf(m, 4) = packages.Rows(l)("Paid_in_money").ToString
                bccf(m, 5) = packages.Rows(l)("Discount").ToString
                bccf(m, 6) = packages.Rows(l)("Subscription_money").ToString
                bccf(m, 7) = packages.Rows(l)("Package_number_of").ToString
                bccf(m, 8) = packages.Rows(l)("Amount_owed").ToString()
                bccf(m, 9) = packages.Rows(l)("Remarks").ToString
                bccf(m, 10) = packages.Rows(l)("Recharge_classification").ToString
            Next
        Else
            ' An empty table leaves bccf as Nothing, which is the case taocancongfuxiang tests for
            ' zeroing its outputs.
            ReDim bccf(-1, -1)
            bccf = Nothing
        End If
    End Sub
    '==================================插入明细项目=====================================
    Public Sub SaveTAOCANmingxi()
        Dim htbaocun As Hashtable
        Dim mingxi As New CallaFen.CallaFen(MK.OleConn, "Package_HISTORY")
        Dim vDGVRow As DataGridViewRow
        ' Unlike the other two save routines, this runs no duplicate check. Every grid row
        ' produces a history record.
        If DataGridViewX2.Rows.Count > 0 Then
            For Each vDGVRow In DataGridViewX2.Rows
                htbaocun = New Hashtable
                htbaocun.Add("PRODUCT_GROUP_ID", vDGVRow.Cells(8).Value)
                htbaocun.Add("Package_HISTORY_NO", FormNo)
                htbaocun.Add("Member_ID", CurrMember("Member_ID").ToString)
                htbaocun.Add("FW_Number", vDGVRow.Cells(0).Value.ToString)
                htbaocun.Add("GROUP_NAME", vDGVRow.Cells(1).Value)
                htbaocun.Add("Paid_in_money", vDGVRow.Cells(4).Value)
                htbaocun.Add("Discount", vDGVRow.Cells(3).Value)
                htbaocun.Add("Subscription_money", vDGVRow.Cells(2).Value)
                htbaocun.Add("Package_number_of", vDGVRow.Cells(5).Value)
                htbaocun.Add("Amount_owed", vDGVRow.Cells(6).Value)
                If vDGVRow.Cells(7).Value <> Nothing Then
                    htbaocun.Add("Remarks", vDGVRow.Cells(7).Value)
                Else
                    htbaocun.Add("Remarks", "")
                End If
                htbaocun.Add("Recharge_classification", "充套餐")
                ' The guide fields are taken from SelectedItem whenever the combo has any items.
                If SHOPPING_GUIDE_ID.Items.Count > 0 Then
                    htbaocun.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"))
                    htbaocun.Add("SHOPPING_GUIDE_NAME", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME"))
                End If
                htbaocun.Add("Package_DATE", RegDate.ToString)
                htbaocun.Add("OPERATOR_ID", caozuoyuan1)
                If myMemberType = "跨店会员" Then htbaocun.Add("Branch_Office1", CurrMember("Branch_Office").ToString)
                mingxi.Add(htbaocun)
                ' Package_ID is added after the local insert, so only the MK record carries it,
                ' and that record is sent to Package_table.
                htbaocun.Add("Package_ID", MK.getLastId("Package_table", "Package_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("Package_table", htbaocun, CurrMember("Branch_Office"))
                Else
                    MK.AddSQL("Package_table", htbaocun, "")
                End If
            Next
        End If
        mingxi = Nothing
        htbaocun = Nothing
    End Sub
#Region "调用套餐"
    ''' <summary>
    ''' Passes the current package group IDs and the already chosen service codes to the selection
    ''' dialog before showing it.
    ''' </summary>
    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        taocanxuanze1.Showtaocan(Localtaocan, chongfuxuanze)
        taocanxuanze1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Joins column 0 of DataGridViewX3 with commas. A leading comma is built and then dropped by
    ''' Mid from position 2, so rows "A12" and "B7" give "A12,B7". An empty grid gives an empty
    ''' string.
    ''' </summary>
    Public Function chongfuxuanze() As String
        Dim hao As String
        hao = ""
        If DataGridViewX3.Rows.Count > 0 Then
            For i = 0 To DataGridViewX3.Rows.Count - 1 Step +1
                hao = hao & "," & DataGridViewX3.Item(0, i).Value.ToString
            Next
        End If
        Return Mid(hao, 2, hao.Length)
    End Function
    ''' <summary>
    ''' Same join as chongfuxuanze, but over column 8 (PRODUCT_GROUP_ID) of the package grid.
    ''' chaxunxiangmu uses this list to test membership.
    ''' </summary>
    Public Function Localtaocan() As String
        Dim hao As String
        hao = ""
        If DataGridViewX2.Rows.Count > 0 Then
            For i = 0 To DataGridViewX2.Rows.Count - 1 Step +1
                hao = hao & "," & DataGridViewX2.Item(8, i).Value.ToString
            Next
        End If
        Return Mid(hao, 2, hao.Length)
    End Function
    ''' <summary>
    ''' Receives the dialog's comma-separated product codes, keeps the raw string in taocanNO, and
    ''' adds one service row per code.
    ''' </summary>
    Private Sub taocanxuanze1_taocanlei(ByVal Product1 As String) Handles taocanxuanze1.taocanlei
        taocanNO = Product1

        Dim str As String = Product1
        Dim array() As String
        array = str.Split(",")
        Dim item As String
        For Each item In array
            tianjiataocan(item)
        Next

    End Sub

    ''' <summary>
    ''' Adds one service row to DataGridViewX3 for a product code. The lookup is limited to products
    ''' of type "服务", and quotes are doubled so the code stays inside the SQL string literal.
    ''' </summary>
    Public Sub tianjiataocan(ByVal tcID As String)

        Dim hang As Integer
        ' The row count is read before Rows.Add and used as the index of the appended row.
        hang = DataGridViewX3.Rows.Count
        Dim mydt As DataTable
        mydt = New DataTable
        mydt = mydb.Find("", "PRODUCT_NO='" & Replace(tcID, "'", "''") & "' and PRODUCT_Type='服务'", "")
        ' A row is added only when the lookup finds the code.
        Dim dgr As DataGridViewRow
        If mydt.Rows.Count > 0 Then
            DataGridViewX3.Rows.Add()
            dgr = DataGridViewX3.Rows(hang)
            dgr.Cells(0).Value = mydt.Rows(0)("PRODUCT_NO").ToString
            dgr.Cells(1).Value = mydt.Rows(0)("PRODUCT_NAME").ToString
            dgr.Cells(2).Value = mydt.Rows(0)("GROUP_NAME").ToString
            ' An empty purchase price shows as 0.
            If mydt.Rows(0)("Purchase_PRICE").ToString <> "" Then
                dgr.Cells(3).Value = mydt.Rows(0)("Purchase_PRICE").ToString
            Else
                dgr.Cells(3).Value = 0
            End If
            ' The used count starts at 0, and column 7 keeps the product's group ID, whose name in
            ' column 2 chaxuncishu matches against the package grid.
            dgr.Cells(4).Value = 0
            dgr.Cells(5).Value = "按套餐"
            dgr.Cells(6).Value = mydt.Rows(0)("PRODUCT_INFO_ID").ToString
            dgr.Cells(7).Value = mydt.Rows(0)("PRODUCT_GROUP_ID").ToString

        End If
    End Sub
    ''' <summary>
    ''' Sets panduantaocan True and BHNO to the product code only when the service's group ID is
    ''' among the package group IDs in DataGridViewX2. panduantaocan is reset first, so an unknown
    ''' code or a group not in the list leaves it False and BHNO unchanged.
    ''' </summary>
    Public Sub chaxunxiangmu(ByVal TCID2 As String)
        Dim vv As String
        Dim array() As String
        Dim dtb As DataTable
        dtb = New DataTable
        panduantaocan = False
        dtb = mydb.Find("", "PRODUCT_NO='" & Replace(TCID2, "'", "''") & "' and PRODUCT_Type='服务'", "")
        If dtb.Rows.Count > 0 Then
            vv = Localtaocan()
            array = vv.Split(",")
            Dim item As String
            For Each item In array
                If dtb.Rows(0)("PRODUCT_GROUP_ID").ToString = item Then
                    panduantaocan = True
                    BHNO = dtb.Rows(0)("PRODUCT_NO").ToString
                    Exit Sub
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The entered code must pass two checks. chaxunxiangmu must find it within a selected package,
    ''' and the tcqcf flag read after taocancongfu(BHNO) must be False before the row is added.
    ''' Every path clears the input and returns focus to it.
    ''' </summary>
    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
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
                Return
            End If
        Else
            zhuangtailan.Text = "对不起服务项目不属于所选套餐内，请重新输入！"
            zhuangtailan.ForeColor = Color.Red
            taocanlei.Text = ""
            taocanlei.Focus()
            Return
        End If
    End Sub

    Private Sub taocanlei_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles taocanlei.KeyPress
        ' Enter in the code box runs the same path as clicking ButtonX10.
        If e.KeyChar = ChrW(Keys.Enter) Then ButtonX10_Click(sender, New System.EventArgs())
    End Sub

#End Region
    ''' <summary>
    ''' Column 3 and column 4 edits go through qudiaobuguifan2. A column 4 edit is then checked
    ''' against the package's remaining count. For example, a package of 10 with 3 used on other
    ''' rows gives chaxuncishu 7, so entering 5 shows 2 left and entering 8 shows the error.
    ''' </summary>
    Private Sub DataGridViewX3_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX3.CellValueChanged
        Dim biaotou As String
        danlie = e.ColumnIndex
        hang = e.RowIndex
        If DataGridViewX3.Rows.Count > 0 Then
            If danlie = 3 Then
                qudiaobuguifan2(3, hang)
            ElseIf danlie = 4 Then
                qudiaobuguifan2(4, hang)
                If chaxuncishu(hang) - Val(DataGridViewX3.Item(4, hang).Value) >= 0 Then
                    zhuangtailan.Text = "您的套餐(" & DataGridViewX3.Item(2, hang).Value & ")总次数还剩余：" & chaxuncishu(hang) - Val(DataGridViewX3.Item(4, hang).Value) & "次"
                    zhuangtailan.ForeColor = Color.Blue
                Else
                    biaotou = "   输入次数超过套餐(" & DataGridViewX3.Item(2, hang).Value & ")购买次数，请重新输入！   "
                    MsgBox(biaotou, MsgBoxStyle.Information, "输入错误")
                    ' Writing 0 raises CellValueChanged again for column 4, which then reports the
                    ' full remaining count.
                    DataGridViewX3.Item(4, hang).Value = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' For a given row, finds the package in DataGridViewX2 whose GROUP_NAME (column 1) equals the
    ''' row's group name (column 2) and takes its count from column 5. It then subtracts the column
    ''' 4 counts of all other service rows with that group name. The result is 0 when either grid is
    ''' empty.
    ''' </summary>
    Public Function chaxuncishu(ByVal hang As Integer) As Integer
        Dim result As Integer = 0
        Dim j, k As Integer
        Dim zjine As Integer = 0
        Dim zycs As Integer = 0
        Dim biaotai As String = ""
        If DataGridViewX2.Rows.Count > 0 And DataGridViewX3.Rows.Count > 0 Then
            For k = 0 To DataGridViewX3.Rows.Count - 1 Step +1
                For j = 0 To DataGridViewX2.Rows.Count - 1 Step +1
                    ' With hang below 0 every service row is considered, and the last matching
                    ' pair decides both the total and the group name used below.
                    If (hang < 0 OrElse k = hang) AndAlso DataGridViewX2.Item(1, j).Value.ToString = DataGridViewX3.Item(2, k).Value.ToString Then
                        zjine = Val(DataGridViewX2.Item(5, j).Value)
                        biaotai = DataGridViewX2.Item(1, j).Value.ToString()
                    End If
                Next
            Next
            If DataGridViewX3.Rows.Count > 0 Then
                For k = 0 To DataGridViewX3.Rows.Count - 1 Step +1
                    ' A non-negative hang excludes the row being edited, so its own new value is
                    ' not counted twice when the caller subtracts it.
                    If hang >= 0 Then
                        If biaotai = DataGridViewX3.Item(2, k).Value.ToString And k <> hang Then
                            zycs = zycs + Val(DataGridViewX3.Item(4, k).Value)
                        End If
                    Else
                        If biaotai = DataGridViewX3.Item(2, k).Value.ToString Then
                            zycs = zycs + Val(DataGridViewX3.Item(4, k).Value)
                        End If
                    End If
                Next
            End If
            ' sum2 keeps the count already used by the summed rows, separate from the returned
            ' remainder.
            sum2 = zycs
            result = zjine - zycs
        End If
        Return result
    End Function
    ''' <summary>
    ''' Marks DataGridViewX3 as the grid being edited and selects the existing text. The handler is
    ''' removed before it is added, so a reused editing control gets Cells_KeyPress only once. If a
    ''' cast fails, the empty Catch skips the remaining steps.
    ''' </summary>
    Private Sub DataGridViewX3_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewX3.EditingControlShowing
        Try
            fuwuliebie = "DataGridViewX3"
            Dim Vtextbox As TextBox = CType(sender, DataGridView).CurrentCell.DataGridView.EditingControl
            Dim editingcontrol As DataGridViewTextBoxEditingControl = e.Control
            editingcontrol.SelectAll()
            RemoveHandler editingcontrol.KeyPress, AddressOf Cells_KeyPress
            AddHandler editingcontrol.KeyPress, AddressOf Cells_KeyPress
            Dim textChangedHandler As New EventHandler(AddressOf control_TextChanged)
        Catch
        End Try
    End Sub
End Class
