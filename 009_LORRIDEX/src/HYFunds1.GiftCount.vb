' Handles the gift entries on the member funds form: it checks numbers typed into the gift grid
' DataGridViewX5, compares entered counts with package totals read from DataGridViewX6, and
' reports the remaining counts in the status label. On save, SaveZENGSONGMING writes one
' CHARGE_DETAIL record per gift row and passes each record to SaveZENGSONG, which either inserts a
' CHARGE_COUNT record or raises the count on one found in the bctcmx array. Form fields zsjisu,
' zsxuliehao1, ZENGSONGMX and ZENGSONGDANCI carry lookup results from cunzaijilu and
' zengsongcongfuMX into the save code, so those lookups must run before the records are built.
' Other handlers keep money totals in step with numeric controls and pass staff numbers to a
' commission dialog.
Imports CallaFen.CallaFen
Imports System.Data.OleDb
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    '赠送明细
    '赠送
    Private Sub DataGridViewX5_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewX5.CellValueChanged
        ' A header change reports row -1, which qudiaobuguifanzzs3 ignores and which must not
        ' reach the count check.
        zsdanlie = e.ColumnIndex
        zshang = e.RowIndex

        If DataGridViewX5.Rows.Count > 0 Then
            '追加服务项目----赠送----- 
            If zsdanlie = 3 Then
                ' Column 3, saved later as Package_Price, is only cleaned up; column 4 is also
                ' checked against the package's remaining count.
                qudiaobuguifanzzs3(3, zshang)
            ElseIf zsdanlie = 4 Then
                qudiaobuguifanzzs3(4, zshang)
                ' zschaxuncishu(zshang) gives the package total minus the counts of every other
                ' row for that package, so subtracting this row's count gives what is left.
                ' Example: total 10, other rows 4, this row 3 gives 6 - 3 = 3 left; a count of 7
                ' gives -1 and is rejected.
                If zschaxuncishu(zshang) - Val(DataGridViewX5.Item(4, zshang).Value) >= 0 Then
                    zhuangtailan.Text = "您的套餐(" & DataGridViewX5.Item(2, zshang).Value & ")总次数还剩余：" & zschaxuncishu(zshang) - Val(DataGridViewX5.Item(4, zshang).Value) & "次"
                    zhuangtailan.ForeColor = Color.Blue
                Else
                    MsgBox("   输入次数超过套餐(" & DataGridViewX5.Item(2, zshang).Value & ")赠送次数，请重新输入！   ", MsgBoxStyle.Information, "输入错误")
                    ' Setting the value raises CellValueChanged again for this cell, so the check
                    ' runs once more with a count of 0.
                    DataGridViewX5.Item(4, zshang).Value = 0
                End If
            End If

        End If
    End Sub
    Private Sub DataGridViewX5_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridViewX5.EditingControlShowing
        ' If the editor is not a text box, the casts throw and the empty Catch skips the KeyPress
        ' hookup without notice.
        Try
            fuwuliebie = "DataGridViewX5"
            Dim tb As TextBox = CType(sender, DataGridView).CurrentCell.DataGridView.EditingControl
            Dim e1 As DataGridViewTextBoxEditingControl = e.Control
            e1.SelectAll()
            ' The grid reuses its editing control across cells, so removing before adding keeps a
            ' single KeyPress subscription instead of adding one more each time editing starts.
            RemoveHandler e1.KeyPress, AddressOf Cells_KeyPress
            AddHandler e1.KeyPress, AddressOf Cells_KeyPress
            Dim handel As EventHandler = New EventHandler(AddressOf control_TextChanged)
        Catch ex As Exception
        End Try
    End Sub
    '非负数检查赠送
    Public Sub qudiaobuguifanzzs3(ByVal a As Integer, ByVal b As Integer)
        Dim ii1, kongge1, i As Integer
        Dim s() As String
        ii1 = 0
        i = DataGridViewX5.Rows.Count
        ' Row -1 is the header row; nothing is changed for it.
        If b <> -1 Then
            ' myzifu keeps the text as typed; the zero and minus scans below read it, not the
            ' value already rewritten in the cell.
            Dim myzifu As String = DataGridViewX5.Item(a, b).Value
            ' With a dot: "-.5" becomes "-0.5", ".5" becomes "0.5", and "12." loses its trailing
            ' dot to become "12".
            If InStr(DataGridViewX5.Item(a, b).Value, ".") > 0 Then
                s = myzifu.Split(".")
                If s(0) = "-" And s(1).Length > 0 Then
                    DataGridViewX5.Item(a, b).Value = "-0." & s(1)
                ElseIf s(0) = "" And s(1).Length > 0 Then
                    DataGridViewX5.Item(a, b).Value = "0." & s(1)
                ElseIf s(1).Length <= 0 Then
                    DataGridViewX5.Item(a, b).Value = Mid(DataGridViewX5.Item(a, b).Value, 1, Len(DataGridViewX5.Item(a, b).Value) - 1)
                End If
            Else
                ' Counts zeros from the second character on, because the first search starts at
                ' position 2. Example "007": a hit at 2, none from 3, so the count is 1.
                kongge1 = 1
                Do While kongge1 <> 0
                    kongge1 = kongge1 + 1
                    kongge1 = InStr(kongge1, myzifu, "0", CompareMethod.Text)
                    If kongge1 <> 0 Then
                        ii1 = ii1 + 1
                    End If
                Loop
                ' A zero after the first character sends the text through Val, which drops leading
                ' zeros: "007" becomes 7. A lone "0" is never scanned and stays as typed.
                If ii1 >= 1 Then
                    DataGridViewX5.Item(a, b).Value = Val(DataGridViewX5.Item(a, b).Value)
                End If
            End If
            ' Empty cells and the leftovers "-", ".", and "-0" all become 0, so later code reading
            ' the cell always finds a number.
            If (DataGridViewX5.Item(a, b).Value) = Nothing Then
                DataGridViewX5.Item(a, b).Value = 0
            ElseIf DataGridViewX5.Item(a, b).Value.ToString = "-" Then
                DataGridViewX5.Item(a, b).Value = 0
            ElseIf DataGridViewX5.Item(a, b).Value.ToString = "." Then
                DataGridViewX5.Item(a, b).Value = 0
            ElseIf DataGridViewX5.Item(a, b).Value.ToString = "-0" Then
                DataGridViewX5.Item(a, b).Value = 0
            End If
            ' This scan also starts at the second character of the typed text, so a "-" there or
            ' later, as in "5-3", shows the message and resets the cell to 0.
            If InStr(DataGridViewX5.Item(a, b).Value, "-") > 0 Then
                ii1 = 0
                kongge1 = 1
                Do While kongge1 <> 0
                    kongge1 = kongge1 + 1
                    kongge1 = InStr(kongge1, myzifu, "-", CompareMethod.Text)
                    If kongge1 <> 0 Then
                        ii1 = ii1 + 1
                    End If
                Loop
                If ii1 >= 1 Then
                    MsgBox("   输入格式错误，请重新输入！   ", MsgBoxStyle.Information, "格式错误")
                    zhuangtailan.Text = "输入格式错误，请重新输入！"
                    zhuangtailan.ForeColor = Color.Blue
                    DataGridViewX5.Item(a, b).Value = 0
                End If
            End If
        End If
    End Sub

    '赠送查询次数
    Public Function zschaxuncishu(ByVal hang As Integer) As Integer
        Dim giftRow, serviceRow, used, given, k As Integer
        Dim yaochaxun As String
        used = 0
        given = 0
        k = 0
        yaochaxun = ""
        ' Returns 0 when either grid is empty, because k starts at 0.
        If DataGridViewX6.Rows.Count > 0 And DataGridViewX5.Rows.Count > 0 Then
            ' For a row index only that row is matched. Otherwise, when several grid rows match
            ' a package, the last match sets the total and the package name counted below.
            For serviceRow = 0 To DataGridViewX5.Rows.Count - 1
                For giftRow = 0 To DataGridViewX6.Rows.Count - 1
                    ' DataGridViewX6 column 1 holds the package name matched against
                    ' DataGridViewX5 column 2, and its column 3 supplies the gift total.
                    If DataGridViewX6.Item(1, giftRow).Value.ToString = DataGridViewX5.Item(2, serviceRow).Value.ToString And (hang < 0 Or serviceRow = hang) Then
                        given = Val(DataGridViewX6.Item(3, giftRow).Value)
                        yaochaxun = DataGridViewX6.Item(1, giftRow).Value.ToString
                    End If
                Next
            Next
            If DataGridViewX5.Rows.Count > 0 Then
                For k = 0 To DataGridViewX5.Rows.Count - 1
                    ' With a row index, that row's own count is left out so the caller can
                    ' subtract the new entry itself; with -1 every row of the package counts.
                    ' Example: total 10, rows 2 and 3, hang -1 gives 10 - 5 = 5.
                    If hang >= 0 Then
                        If yaochaxun = DataGridViewX5.Item(2, k).Value.ToString And k <> hang Then
                            used = used + Val(DataGridViewX5.Item(4, k).Value)
                        End If
                    Else
                        If yaochaxun = DataGridViewX5.Item(2, k).Value.ToString Then
                            used = used + Val(DataGridViewX5.Item(4, k).Value)
                        End If
                    End If
                Next
            End If
            ' The summed count is also kept in the form field zssum2. The result can be negative
            ' when entries exceed the total.
            zssum2 = used
            k = given - used
        End If
        Return k
    End Function

    Private Sub ButtonX17_Click(sender As Object, e As EventArgs) Handles ButtonX17.Click
        Dim qufuwunames1 As String = ""
        If DataGridViewX5.SelectedRows.Count > 0 Then
            ' The package name is read before the row is removed, since the row is gone
            ' afterwards.
            qufuwunames1 = DataGridViewX5.SelectedRows.Item(0).Cells(2).Value
            DataGridViewX5.Rows.Remove(DataGridViewX5.SelectedRows.Item(0))
        Else
            zhuangtailan.Text = "未选择服务项目，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
            Exit Sub
        End If
        If DataGridViewX5.Rows.Count > 0 Then
            ' With -1 the count follows the package matched last among the remaining rows, while
            ' the label names the removed row's package.
            zhuangtailan.Text = "您的套餐(" & qufuwunames1 & ")总次数还剩余：" & zschaxuncishu(-1) & "次"
            zhuangtailan.ForeColor = Color.Blue
        Else
            zhuangtailan.Text = "充值提示状态栏！"
            zhuangtailan.ForeColor = Color.Black
        End If
    End Sub
    Public Sub SaveZENGSONG(ByVal OrderItem As System.Collections.Hashtable) '步骤对应
        '赠送
        If DataGridViewX5.Rows.Count > 0 Then
            Dim mycount As New CallaFen.CallaFen(MK.OleConn, "CHARGE_COUNT")
            Dim parm As Hashtable = New Hashtable()
            taocancongfuMX()
            ' Sets ZENGSONGMX and ZENGSONGDANCI from bctcmx, which decide below between inserting
            ' a record and raising an existing count.
            zengsongcongfuMX(OrderItem("PRODUCT_NO"), OrderItem("PRODUCT_GROUP_ID"), OrderItem("MEMBER_ID"))
            '查询表格是否存在且相同——————————相同的修改存在的，不同的则添加
            If ZENGSONGMX = False Then
                parm.Add("MEMBER_ID", OrderItem("MEMBER_ID"))
                ' zsjisu and zsxuliehao1 come from cunzaijilu, called by SaveZENGSONGMING before
                ' its loop; 1 reuses the found record number instead of FormNo.
                If zsjisu = 0 Then
                    parm.Add("Package_HISTORY_NO", FormNo)
                Else
                    parm.Add("Package_HISTORY_NO", zsxuliehao1)
                End If
                parm.Add("PRODUCT_INFO_ID", OrderItem("PRODUCT_INFO_ID"))
                parm.Add("PRODUCT_NO", OrderItem("PRODUCT_NO"))
                parm.Add("LEAVING_DEAL_TIMES", OrderItem("LEAVING_DEAL_TIMES"))
                parm.Add("Recharge_classification", OrderItem("Recharge_classification"))
                parm.Add("PRODUCT_GROUP_ID", OrderItem("PRODUCT_GROUP_ID"))

                If myMemberType = "跨店会员" Then
                    parm.Add("Branch_Office1", CurrMember("Branch_Office"))
                End If
                mycount.Add(parm)
                ' CHARGE_COUNT_ID is added only after mycount.Add has been called with parm, and
                ' the cross-store branch passes the member's Branch_Office to MK.AddSQL.
                parm.Add("CHARGE_COUNT_ID", MK.getLastId("CHARGE_COUNT", "CHARGE_COUNT_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("CHARGE_COUNT", parm, CurrMember("Branch_Office"))
                Else
                    MK.AddSQL("CHARGE_COUNT", parm, "")
                End If
                '存在更新次数
            Else
                ' The new count is ZENGSONGDANCI plus this entry's count. Example: 5 + 3 = 8.
                parm.Add("LEAVING_DEAL_TIMES", CLng(ZENGSONGDANCI) + OrderItem("LEAVING_DEAL_TIMES"))
                ' The update parm holds only LEAVING_DEAL_TIMES; the filter picks the row by
                ' product info id, member id and the gift class.
                If myMemberType = "跨店会员" Then
                    MK.UpdateSQL("CHARGE_COUNT", parm, "PRODUCT_INFO_ID=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem("MEMBER_ID") & " and Recharge_classification='赠送'", CurrMember("Branch_Office"), True)
                Else
                    mycount.Update(parm, "PRODUCT_INFO_ID=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem("MEMBER_ID") & " and Recharge_classification='赠送'")
                    MK.UpdateSQL("CHARGE_COUNT", parm, "PRODUCT_INFO_ID=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem("MEMBER_ID") & " and Recharge_classification='赠送'", "", False)
                End If
            End If
            parm = Nothing
        End If
    End Sub

    Public Sub SaveZENGSONGMING()
        Dim parm As Hashtable
        If DataGridViewX5.Rows.Count > 0 Then
            Dim mytable As New CallaFen.CallaFen(MK.OleConn, "CHARGE_DETAIL")
            ' Runs once before the loop so zsjisu and zsxuliehao1 are set for every SaveZENGSONG
            ' call made inside it.
            cunzaijilu()
            For Each ctrl As DataGridViewRow In DataGridViewX5.Rows
                parm = New Hashtable()
                ' Grid columns map as 0 product number, 3 price, 4 count, 5 class, 6 product info
                ' id, 7 group id; the member id comes from CurrMember.
                parm.Add("CHARGE_HISTORY_NO", FormNo)
                parm.Add("MEMBER_ID", CurrMember("MEMBER_ID"))
                parm.Add("PRODUCT_INFO_ID", ctrl.Cells(6).Value)
                parm.Add("PRODUCT_NO", ctrl.Cells(0).Value)
                parm.Add("Package_Price", ctrl.Cells(3).Value)
                parm.Add("LEAVING_DEAL_TIMES", ctrl.Cells(4).Value)
                parm.Add("Recharge_classification", ctrl.Cells(5).Value)
                parm.Add("PRODUCT_GROUP_ID", ctrl.Cells(7).Value)


                If myMemberType = "跨店会员" Then
                    parm.Add("Branch_Office1", CurrMember("Branch_Office"))
                End If
                mytable.Add(parm)
                ' The same parm serves as OrderItem, so the count record uses this row's values;
                ' CHARGE_DETAIL_ID is added only afterwards.
                SaveZENGSONG(parm)
                parm.Add("CHARGE_DETAIL_ID", MK.getLastId("CHARGE_DETAIL", "CHARGE_DETAIL_ID"))
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("CHARGE_DETAIL", parm, CurrMember("Branch_Office"))
                Else
                    MK.AddSQL("CHARGE_DETAIL", parm, "")
                End If
            Next
            mytable = Nothing
            parm = Nothing
        End If
    End Sub

    Public Sub cunzaijilu()
        zsjisu = 0
        For Each row As DataGridViewRow In DataGridViewX5.Rows
            Dim Hi As Integer
            ' With no bctcmx array zsjisu stays 0, so SaveZENGSONG falls back to FormNo.
            If bctcmx Is Nothing Then
                zsjisu = 0
            Else
                Hi = UBound(bctcmx, 1)
                For j = 0 To Hi   '判断是存在
                    ' Matches on product number (column 3), class (column 6) and member (column
                    ' 1); the first hit stores column 9 and leaves the whole method.
                    If bctcmx(j, 3) = row.Cells(0).Value And bctcmx(j, 6) = row.Cells(5).Value And bctcmx(j, 1) = CurrMember("MEMBER_ID") Then
                        zsxuliehao1 = bctcmx(j, 9)
                        zsjisu = 1
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub
    Public Sub zengsongcongfuMX(ByVal feileiNO As String, ByVal fuwufeilei As String, ByVal huiyuan As String)   '赠送查找明细
        '改动明细时使用
        Dim i As Integer
        ZENGSONGMX = False '明细是否存在
        If bctcmx Is Nothing Then
            ZENGSONGDANCI = 0
        Else
            Dim lastRow As Integer = UBound(bctcmx, 1)
            For i = 0 To lastRow '判定表格是否相同
                ' Unlike cunzaijilu this loop does not stop, so the last match sets ZENGSONGDANCI
                ' from column 4. When nothing matches, ZENGSONGDANCI keeps its earlier value and
                ' only ZENGSONGMX = False keeps it from being used.
                If bctcmx(i, 3) = feileiNO And bctcmx(i, 8) = fuwufeilei And bctcmx(i, 6) = "赠送" And bctcmx(i, 1) = huiyuan Then
                    ZENGSONGDANCI = bctcmx(i, 4)
                    ZENGSONGMX = True '明细存在
                End If
            Next
        End If
    End Sub
    Private Sub BALANCE1_ValueChanged(sender As Object, e As EventArgs) Handles BALANCE1.ValueChanged
        BALANCE.Text = BALANCE1.Value
        ' The total is four text values each rounded to two places; Val of empty text is 0.
        ' Example: 100 + 20.5 + 0 + 5 = 125.5.
        SHISHOU_MONEY.Text = Math.Round(Val(BALANCE.Text), 2) + Math.Round(Val(DEAL_TIMES_Money.Text), 2) + Math.Round(Val(shishoutaocan.Text), 2) + Math.Round(Val(BONUS_Money.Text), 2)
    End Sub
    Private Sub qiankuan_1_ValueChanged(sender As Object, e As EventArgs) Handles qiankuan_1.ValueChanged
    End Sub
    Private Sub BONUS_Money1_ValueChanged(sender As Object, e As EventArgs) Handles BONUS_Money1.ValueChanged
        BONUS_Money.Text = Math.Round(BONUS_Money1.Value, 2)
        ' Same formula as in BALANCE1_ValueChanged; both must change together to keep
        ' SHISHOU_MONEY consistent.
        SHISHOU_MONEY.Text = Math.Round(Val(BALANCE.Text), 2) + Math.Round(Val(DEAL_TIMES_Money.Text), 2) + Math.Round(Val(shishoutaocan.Text), 2) + Math.Round(Val(BONUS_Money.Text), 2)
    End Sub
    Private Sub BONUS1_ValueChanged(sender As Object, e As EventArgs) Handles BONUS1.ValueChanged
        ' BONUS is not part of the SHISHOU_MONEY sum, so this change leaves the total as it is.
        BONUS.Text = Math.Round(BONUS1.Value, 2)
    End Sub
    Private Sub CheckPrint_CheckedChanged(sender As Object, e As EventArgs) Handles Check.CheckedChanged
        If Check.Checked = True Then
            ' Resetting to 0 first means the sum is just kazhuanfuwu_1 rounded, not added to an
            ' earlier value.
            TextBoxX1.Text = 0
            TextBoxX1.Text = Math.Round(Val(TextBoxX1.Text), 2) + Math.Round(kazhuanfuwu_1.Value, 2)
        Else
            TextBoxX1.Text = 0
        End If
    End Sub
    '提成
    Private Sub ButtonX15_Click(sender As Object, e As EventArgs) Handles ButtonX15.Click
        ' yuangongticheng runs first, and its comma list is passed to yuangongNO before the dialog
        ' opens.
        yuangongxuanze1.yuangongNO(yuangongticheng)
        yuangongxuanze1.ShowDialog()
    End Sub
    Public Function yuangongticheng() As String
        Dim i As Integer
        Dim guideNos As String = ""
        If DataGridViewX1.Rows.Count > 0 Then
            '服务员人数
            For i = 0 To DataGridViewX1.Rows.Count - 1
                guideNos = guideNos & "," & DataGridViewX1.Item(0, i).Value.ToString
            Next
        End If
        ' Each number is prefixed with a comma, and Mid from position 2 drops the first one: rows
        ' A and B give ",A,B" and then "A,B". An empty grid gives "".
        Return Mid(guideNos, 2, guideNos.Length)
    End Function
    Public Sub fenjieduan1(ByVal guding As Integer)   '分阶段提成
        Dim stages As New DataTable, i As Integer

        stages = mysc.Find("", "", "")
        If stages.Rows.Count > 0 Then
            For i = 0 To stages.Rows.Count - 1
                ' The lower bound is exclusive and the upper inclusive; with 0–1000 and 1000–5000
                ' stages, guding 1000 falls in the first. Overlaps let the last stage win, and no
                ' match leaves tichebili1 as it was.
                If stages.Rows(i)("Starting_Vlue") < guding And guding <= stages.Rows(i)("Maximum") Then
                    tichebili1 = stages.Rows(i)("Commission_Percentage")
                End If
            Next
        End If
    End Sub
    Private Sub yuangongxuanze1_ticheng1(ByVal Product As String) Handles yuangongxuanze1.ticheng
        If Product <> "" Then
            Dim sz As String() = Product.Split(",")
            For Each ctrl In sz
                ' Val turns each piece into a number, so an empty or non-numeric piece reaches
                ' tianjia as 0.
                tianjia(Val(ctrl))
            Next
        End If
    End Sub
End Class
