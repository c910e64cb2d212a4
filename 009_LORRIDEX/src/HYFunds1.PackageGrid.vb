' Maintains the package grid DataGridViewX2. ButtonX13, or Enter in taocanchaxun, looks a package
' up in PRODUCT_GROUP by FW_Number and appends a row whose column 3 starts at the member grade's
' DISCOUNT_PERCENT. ButtonX11 removes the selected row unless chaxuncunzai finds it in
' DataGridViewX3, then jisuantaocan re-sums every column. Edits go through
' DataGridViewX2_CellValueChanged, which first has qudiaobuguifan1 tidy the typed number and then
' re-sums only the edited column into its text box. The fields danlie, hang and chaxuncunzai1
' carry state between these calls.
Imports CallaFen

Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the first PRODUCT_GROUP row whose PRODUCT_GROUP_ID equals the number, or Nothing
    ''' when no row matches.
    ''' </summary>
    Public Function GetServertaocan(ByVal ProudctNo As Integer) As DataRow
        Dim rs As DataTable
        Dim col As New CallaFen.CallaFen(OleConn, "PRODUCT_GROUP")
        rs = New DataTable
        rs = col.Find("", "PRODUCT_GROUP_ID=" & ProudctNo, "")
        If rs.Rows.Count > 0 Then Return (rs.Rows(0))
        Return Nothing
    End Function

    Public Function GetServertaocan1(ByVal ProudctNo1 As String) As DataRow
        Dim rs As DataTable
        Dim col As New CallaFen.CallaFen(OleConn, "PRODUCT_GROUP")
        rs = New DataTable
        ' Single quotes are doubled so that a code such as O'K stays inside the quoted filter
        ' literal.
        rs = col.Find("", "FW_Number='" & Replace(ProudctNo1, "'", "''") & "'", "")
        If rs.Rows.Count > 0 Then Return (rs.Rows(0))
        Return Nothing
    End Function

    Public Function GetfuwuZekou(ByVal MEMBER_GRADE_ID As Integer) As Double
        ' The default of 1 is returned when the grade is not found; otherwise the first match's
        ' DISCOUNT_PERCENT is returned, which ButtonX13 puts in column 3 as the multiplier of
        ' column 2.
        GetfuwuZekou = 1
        Dim rs As DataTable
        Dim col As New CallaFen.CallaFen(OleConn, "MEMBER_GRADE")
        rs = New DataTable
        rs = col.Find("", "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID, "")
        If rs.Rows.Count > 0 Then
            GetfuwuZekou = rs.Rows(0)("DISCOUNT_PERCENT")
        End If
        col = Nothing
        rs = Nothing
    End Function

    Private Sub ButtonX11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        If DataGridViewX2.SelectedRows.Count > 0 Then
            chaxuncunzai()
            ' chaxuncunzai reports its result only through chaxuncunzai1, so it must run right
            ' before this test.
            If chaxuncunzai1 = True Then
                zhuangtailan.Text = "该套餐分类中已被选择，如果要删除请先删除单项！"
                zhuangtailan.ForeColor = Color.Red
            Else
                DataGridViewX2.Rows.Remove(DataGridViewX2.SelectedRows(0))
                jisuantaocan()
            End If
        Else
            zhuangtailan.Text = "未选择服务项目，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub

    Public Sub chaxuncunzai()
        ' The flag is reset first, so with DataGridViewX3 empty it stays False.
        chaxuncunzai1 = False
        If DataGridViewX3.Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To DataGridViewX3.Rows.Count - 1
                ' Only the first selected row is checked. Its column 1, the GROUP_NAME filled by
                ' ButtonX13, is compared as text with column 2 of each DataGridViewX3 row, and the
                ' first match ends the scan.
                If DataGridViewX2.SelectedRows(0).Cells(1).Value.ToString = DataGridViewX3(2, i).Value.ToString Then
                    chaxuncunzai1 = True
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Public Sub jisuantaocan()
        If DataGridViewX2.Rows.Count > 0 Then
            shishoutaocan.Text = 0
            taochanzong.Text = 0
            taocaancishu.Text = 0
            Owe_Money.Text = 0
            taocanqiaokuan.Text = 0
            Dim i As Integer
            For i = 0 To DataGridViewX2.Rows.Count - 1
                ' Cells are added unrounded here, unlike the rounded per-step sums in
                ' DataGridViewX2_CellValueChanged; column 4 values of 50 and 30 give shishoutaocan
                ' 80.
                shishoutaocan.Text = Val(shishoutaocan.Text) + DataGridViewX2(4, i).Value
                taochanzong.Text = Val(taochanzong.Text) + DataGridViewX2(2, i).Value
                taocaancishu.Text = Val(taocaancishu.Text) + DataGridViewX2(5, i).Value
                taocanqiaokuan.Text = Val(taocanqiaokuan.Text) + DataGridViewX2(6, i).Value
            Next
            ' The same four-part total as the column 4 branch. Val treats an empty box as 0.
            SHISHOU_MONEY.Text = Math.Round(Val(BALANCE.Text), 2) + Math.Round(Val(DEAL_TIMES_Money.Text), 2) + Math.Round(Val(shishoutaocan.Text), 2) + Math.Round(Val(BONUS_Money.Text), 2)
            ' Arrears are danqiankuan plus the column 6 total, so 20 and 15 give 35.
            Owe_Money.Text = Val(danqiankuan.Text) + Val(taocanqiaokuan.Text)
        Else
            shishoutaocan.Text = 0
            taochanzong.Text = 0
            taocaancishu.Text = 0
            Owe_Money.Text = 0
            taocanqiaokuan.Text = 0
            SHISHOU_MONEY.Text = 0
            ' With no packages, paid money falls back to balance, times money and bonus, and
            ' arrears to danqiankuan alone.
            SHISHOU_MONEY.Text = Math.Round(Val(BALANCE.Text), 2) + Math.Round(Val(DEAL_TIMES_Money.Text), 2) + Math.Round(Val(shishoutaocan.Text), 2) + Math.Round(Val(BONUS_Money.Text), 2)
            Owe_Money.Text = Val(danqiankuan.Text) + Val(taocanqiaokuan.Text)
        End If
    End Sub

    Private Sub ButtonX13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        Dim rw As DataRow = GetServertaocan1(taocanchaxun.Text.Trim)
        If rw Is Nothing Then
            MsgBox("   没有找到套餐服务，请确认是否正确！   ", MsgBoxStyle.Information, "会员充值")
            taocanchaxun.Focus()
            Exit Sub
        End If
        ' taocancongfu reports a duplicate only through the tccf field, which is read right after
        ' the call.
        taocancongfu(rw)
        If tccf = True Then
            zhuangtailan.Text = "该服务已存在，请重新选择！"
            zhuangtailan.ForeColor = Color.Blue
            taocanchaxun.Focus()
            Exit Sub
        End If
        ' Taken as the row count before Add, so it indexes the row Add appends when no new-row
        ' line follows it.
        Dim rowIndex As Integer = DataGridViewX2.Rows.Count
        Dim taocaneDt As New DataTable
        DataGridViewX2.Rows.Add()
        Dim row As DataGridViewRow = DataGridViewX2.Rows(rowIndex)
        ' Each cell assignment raises DataGridViewX2_CellValueChanged for its column, so totals
        ' are refreshed as the row fills, and a column 3 discount above 1 is forced back to 1
        ' there.
        row.Cells(0).Value = rw("FW_Number")
        row.Cells(1).Value = rw("GROUP_NAME")
        row.Cells(2).Value = 0
        row.Cells(3).Value = GetfuwuZekou(CurrMember("MEMBER_GRADE_ID"))
        row.Cells(4).Value = 0
        row.Cells(5).Value = 1
        row.Cells(6).Value = 0
        ' The PRODUCT_GROUP row is stored both on the grid row's Tag and in currServer1.
        row.Tag = rw
        currServer1 = rw
        ' String plus Integer makes VB add numerically, so "3" becomes 4 rather than "31".
        LEAVING_DEAL_TIMES.Text = LEAVING_DEAL_TIMES.Text + 1

    End Sub

    Private Sub taocanchaxun_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles taocanchaxun.KeyPress
        Dim k As Integer = Asc(e.KeyChar)
        ' 13 is Enter, which runs the same search as ButtonX13.
        If k = 13 Then
            ButtonX13_Click(sender, New System.EventArgs())
        End If
    End Sub

    Private Sub DataGridViewX2_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX2.CellValueChanged
        ' These are fields and are overwritten on re-entry. Every write to a DataGridViewX2 cell
        ' below, including those in qudiaobuguifan1, raises this event again for that cell.
        danlie = e.ColumnIndex
        hang = e.RowIndex
        Dim shuliang As Integer
        Dim shuliang1 As String = 0
        If DataGridViewX2.Rows.Count > 0 Then

            If danlie = 2 Then
                qudiaobuguifan1(2, hang)

                taochanzong.Text = 0
                For shuliang = 0 To DataGridViewX2.Rows.Count - 1
                    taochanzong.Text = Math.Round(Val(taochanzong.Text) + Val(DataGridViewX2(2, shuliang).Value), 2)
                Next
                ' Recomputes this row's paid amount as price times discount, so 300 and 0.9 give
                ' 270. That write re-enters the column 4 branch and refreshes SHISHOU_MONEY.
                DataGridViewX2(4, hang).Value = Math.Round(DataGridViewX2(2, hang).Value * DataGridViewX2(3, hang).Value, 2)
            ElseIf danlie = 3 Then
                qudiaobuguifan1(3, hang)

                ' A discount of 0 zeroes column 4, and a value up to 1 multiplies column 2.
                ' Anything above 1 is reset to 1, which re-enters this branch with 1.
                If DataGridViewX2(3, hang).Value <= 1 Then
                    If DataGridViewX2(3, hang).Value = 0 Then
                        DataGridViewX2(4, hang).Value = 0
                    Else
                        DataGridViewX2(4, hang).Value = Math.Round(DataGridViewX2(2, hang).Value * DataGridViewX2(3, hang).Value, 2)
                    End If
                    taochanzong.Text = 0
                    For shuliang = 0 To DataGridViewX2.Rows.Count - 1
                        taochanzong.Text = Math.Round(Val(taochanzong.Text) + Val(DataGridViewX2(2, shuliang).Value), 2)
                    Next
                Else
                    DataGridViewX2(3, hang).Value = 1
                End If
            ElseIf danlie = 4 Then
                qudiaobuguifan1(4, hang)

                shishoutaocan.Text = 0
                For shuliang = 0 To DataGridViewX2.Rows.Count - 1
                    ' Passing the cell through the String shuliang1 makes the addition convert the
                    ' cell text to a number.
                    shuliang1 = DataGridViewX2(4, shuliang).Value
                    shishoutaocan.Text = Math.Round(Val(shishoutaocan.Text) + shuliang1, 2)
                Next

                SHISHOU_MONEY.Text = 0
                SHISHOU_MONEY.Text = Math.Round(Val(BALANCE.Text), 2) + Math.Round(Val(DEAL_TIMES_Money.Text), 2) + Math.Round(Val(shishoutaocan.Text), 2) + Math.Round(Val(BONUS_Money.Text), 2)
            ElseIf danlie = 5 Then
                qudiaobuguifan1(5, hang)

                If DataGridViewX3.Rows.Count > 0 Then
                    ' chaxuncishu(-1) is evaluated twice, once for the test and again for the
                    ' message. A negative result rejects the count and writes sum2 back into
                    ' column 5.
                    If chaxuncishu(-1) >= 0 Then
                        zhuangtailan.Text = "您的套餐(" & DataGridViewX2(1, hang).Value & ")总次数还剩余：" & chaxuncishu(-1) & "次"
                        zhuangtailan.ForeColor = Color.Blue
                    Else
                        MsgBox("   输入套餐(" & DataGridViewX2(1, hang).Value & ")购买次数不足，请重新输入！   ", MsgBoxStyle.Information, "输入错误")
                        DataGridViewX2(5, hang).Value = sum2
                    End If
                End If
                taocaancishu.Text = 0
                For shuliang = 0 To DataGridViewX2.Rows.Count - 1
                    taocaancishu.Text = Math.Round(Val(taocaancishu.Text) + Val(DataGridViewX2(5, shuliang).Value), 2)
                Next

            ElseIf danlie = 6 Then
                qudiaobuguifan1(6, hang)
                taocanqiaokuan.Text = 0
                Owe_Money.Text = 0

                For shuliang = 0 To DataGridViewX2.Rows.Count - 1
                    taocanqiaokuan.Text = Math.Round(Val(taocanqiaokuan.Text) + Val(DataGridViewX2(6, shuliang).Value), 2)
                Next
                ' Uses the same arrears rule as jisuantaocan, but rounds to 2 places.
                Owe_Money.Text = Math.Round(Val(danqiankuan.Text) + Val(taocanqiaokuan.Text), 2)
            End If
        End If
    End Sub

    Private Sub DataGridViewX2_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewX2.EditingControlShowing
        Try
            fuwuliebie = "DataGridViewX2"
            ' For an editor that is not a text box this cast throws and the Catch skips the rest,
            ' so no key filter is attached.
            Dim tb = CType(CType(sender, DataGridView).CurrentCell.DataGridView.EditingControl, TextBox)
            Dim tbb = CType(e.Control, DataGridViewTextBoxEditingControl)
            tbb.SelectAll()
            ' Removing before adding keeps exactly one Cells_KeyPress subscription on the editing
            ' control, which the grid reuses from cell to cell.
            RemoveHandler tbb.KeyPress, AddressOf Cells_KeyPress
            AddHandler tbb.KeyPress, AddressOf Cells_KeyPress

            Dim fdr2 As New System.EventHandler(AddressOf control_TextChanged)

        Catch
        End Try
    End Sub

    Sub qudiaobuguifan1(ByVal a As Integer, ByVal b As Integer)
        Dim shuliang As String
        Dim pp As String()
        Dim k As Integer
        Dim num As Integer = 0
        k = DataGridViewX2.Rows.Count
        ' A row of -1 means no cell, and nothing is changed.
        If b <> -1 Then
            shuliang = DataGridViewX2(a, b).Value
            If InStr(DataGridViewX2(a, b).Value, ".") > 0 Then
                ' Only the parts before and after the first dot are examined. "-.5" becomes
                ' "-0.5", ".5" becomes "0.5", and "12." loses its trailing dot to become "12".
                pp = shuliang.Split(".")
                If pp(0) = "-" And pp(1).Length > 0 Then
                    DataGridViewX2(a, b).Value = "-0." & pp(1)
                ElseIf pp(0) = "" And pp(1).Length > 0 Then
                    DataGridViewX2(a, b).Value = "0." & pp(1)
                ElseIf pp(1).Length <= 0 Then
                    DataGridViewX2(a, b).Value = Mid(DataGridViewX2(a, b).Value, 1, Len(DataGridViewX2(a, b).Value) - 1)
                End If
            Else
                ' Counts zeros from the second character on, and any zero found makes Val rewrite
                ' the value. So "007" becomes 7, while "0" alone has nothing past position 1 and
                ' stays as text.
                k = 1
                While k <> 0
                    k = k + 1
                    k = InStr(k, shuliang, "0", CompareMethod.Text)
                    If k <> 0 Then
                        num = num + 1
                    End If
                End While
                If num >= 1 Then
                    DataGridViewX2(a, b).Value = Val(DataGridViewX2(a, b).Value)
                End If
            End If
            ' Fragments left over from typing that are not numbers are turned into 0.
            If DataGridViewX2(a, b).Value = Nothing Then
                DataGridViewX2(a, b).Value = 0
            ElseIf DataGridViewX2(a, b).Value.ToString = "-" Then
                DataGridViewX2(a, b).Value = 0
            ElseIf DataGridViewX2(a, b).Value.ToString = "." Then
                DataGridViewX2(a, b).Value = 0
            ElseIf DataGridViewX2(a, b).Value.ToString = "-0" Then
                DataGridViewX2(a, b).Value = 0
            End If
            ' num is reset after the zero count, so a negative value that also had zeros, such
            ' as "-50", is accepted here. The scan reads the text as typed and starts at the
            ' second character.
            If InStr(DataGridViewX2(a, b).Value, "-") > 0 Then
                num = 0
                k = 1
                While k <> 0
                    k = k + 1
                    k = InStr(k, shuliang, "-", CompareMethod.Text)
                    If k <> 0 Then
                        num = num + 1
                    End If
                End While
                ' Any dash after the first character is an error. "-5" passes, while "5-3" or
                ' "--5" shows the message and sets the cell to 0.
                If num >= 1 Then
                    MsgBox("   输入格式错误，请重新输入！   ", MsgBoxStyle.Information, "格式错误")
                    zhuangtailan.Text = "输入格式错误，请重新输入！"
                    zhuangtailan.ForeColor = Color.Blue
                    DataGridViewX2(a, b).Value = 0
                End If
            End If
        End If
    End Sub

End Class
