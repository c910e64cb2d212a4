' Keeps the package grid DataGridViewX2 and its total text boxes in step. A package is looked up
' in PRODUCT_GROUP by its FW_Number, checked by GROUP_NAME against rows already in the grid, and
' appended with the member grade's discount from MEMBER_GRADE. Each cell edit passes through
' qudiaobuguifan1 to tidy the typed number. DataGridViewX2_CellValueChanged then re-sums the
' edited column and refreshes SHISHOU_MONEY or Owe_Money, while jisuantaocan re-sums every column
' after a row is removed. The helper subs taocancongfu and chaxuncunzai report through the shared
' flags tccf and chaxuncunzai1, so each caller must run the helper before it reads the flag.
Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets tccf to True when any grid row's column 1 matches the package's GROUP_NAME. Every row
    ''' is checked with no early exit, and an empty grid leaves tccf False.
    ''' </summary>
    Public Sub taocancongfu(ByVal chongfu1 As DataRow)
        ' Reset first so that a result from an earlier package cannot carry over.
        tccf = False

        If DataGridViewX2.Rows.Count > 0 Then   '查询该套餐是否已经存在
            Dim jianchaRow As DataGridViewRow
            For Each jianchaRow In DataGridViewX2.Rows

                If jianchaRow.Cells(1).Value = chongfu1.Item("GROUP_NAME") Then
                    tccf = True
                End If
            Next
        End If
    End Sub

    '''=================================
    ''''***获取具体套餐
    Public Function GetServertaocan(ByVal ProudctNo As Integer) As DataRow
        Dim DepartmentDB As New CallaFen.CallaFen(MK.OleConn, "PRODUCT_GROUP")
        Dim table As New DataTable
        ''Find最常用的方法,[and、or、order by]可以参考sqlstring
        table = DepartmentDB.Find("", "PRODUCT_GROUP_ID=" & ProudctNo, "")
        ' Only the first matching row is used; no match returns Nothing, which callers must test
        ' before reading items.
        If table.Rows.Count > 0 Then
            GetServertaocan = table.Rows(0)
        Else
            GetServertaocan = Nothing
        End If
    End Function
    ''''*获取具体套餐   用编号得到套餐
    Public Function GetServertaocan1(ByVal ProudctNo1 As String) As DataRow
        Dim DepartmentDB As New CallaFen.CallaFen(MK.OleConn, "PRODUCT_GROUP")
        Dim table As New DataTable
        ''Find最常用的方法,[and、or、order by]可以参考sqlstring
        table = DepartmentDB.Find("", "FW_Number='" & Replace(Replace(ProudctNo1, "\", "\\"), "'", "''") & "'", "")
        If table.Rows.Count > 0 Then
            GetServertaocan1 = table.Rows(0)
        Else
            GetServertaocan1 = Nothing
        End If
    End Function
    Public Function GetfuwuZekou(ByVal MEMBER_GRADE_ID As Integer) As Double
        Dim CheckProductDB As New CallaFen.CallaFen(MK.OleConn, "MEMBER_GRADE")
        Dim table As New DataTable
        ' Defaults to 1, so a member grade with no MEMBER_GRADE row gives a factor of 1 and column
        ' 4 then equals column 2 for that row.
        GetfuwuZekou = 1
        table = CheckProductDB.Find("", "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID, "")
        If table.Rows.Count > 0 Then
            GetfuwuZekou = CDbl(table.Rows(0).Item("DISCOUNT_PERCENT"))
        End If

        CheckProductDB = Nothing
        table = Nothing
    End Function
    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        ' Only the first selected row is removed, and it is kept when its package name appears in
        ' DataGridViewX3.
        If Me.DataGridViewX2.SelectedRows.Count > 0 Then '判断是否选择行
            ' chaxuncunzai must run before chaxuncunzai1 is read, since the flag holds only its
            ' latest result.
            chaxuncunzai()
            If chaxuncunzai1 = True Then
                zhuangtailan.Text = "该套餐分类中已被选择，如果要删除请先删除单项！"
                zhuangtailan.ForeColor = Color.Red
            Else
                Me.DataGridViewX2.Rows.Remove(DataGridViewX2.SelectedRows(0))
                ' Totals are rebuilt from the remaining rows rather than reduced by the removed
                ' row's values.
                jisuantaocan()
            End If
        Else
            zhuangtailan.Text = "未选择服务项目，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Compares the selected row's column 1 text with column 2 of each DataGridViewX3 row and stops
    ''' at the first match; it needs a selected row, which ButtonX11_Click checks before calling.
    ''' </summary>
    Public Sub chaxuncunzai()
        chaxuncunzai1 = False
        If Me.DataGridViewX3.Rows.Count > 0 Then
            For i As Integer = 0 To Me.DataGridViewX3.Rows.Count - 1 Step 1
                If Me.DataGridViewX2.SelectedRows(0).Cells(1).Value.ToString = Me.DataGridViewX3(2, i).Value.ToString Then
                    chaxuncunzai1 = True
                    Exit For
                End If
            Next
        End If
    End Sub
    Public Sub jisuantaocan()
        If DataGridViewX2.Rows.Count > 0 Then
            ' The boxes are zeroed first because the loop adds onto their current text.
            shishoutaocan.Text = 0
            taochanzong.Text = 0
            taocaancishu.Text = 0
            Owe_Money.Text = 0
            taocanqiaokuan.Text = 0
            ' Each cell value is added to Val of the box's text, so the box holds the running
            ' total; rows with 80 and 45.5 in column 4 leave shishoutaocan at 125.5.
            For i As Integer = 0 To Me.DataGridViewX2.Rows.Count - 1 Step 1
                ' Column 4 feeds shishoutaocan, column 2 feeds taochanzong, column 5 the count and
                ' column 6 the package debt.
                shishoutaocan.Text = Val(shishoutaocan.Text) + Me.DataGridViewX2(4, i).Value
                taochanzong.Text = Val(taochanzong.Text) + Me.DataGridViewX2(2, i).Value
                taocaancishu.Text = Val(taocaancishu.Text) + Me.DataGridViewX2(5, i).Value
                taocanqiaokuan.Text = Val(taocanqiaokuan.Text) + Me.DataGridViewX2(6, i).Value
            Next
            ' Each of the four parts is rounded to 2 places before adding, so a BALANCE of 10.004
            ' contributes 10 and a shishoutaocan of 80.456 contributes 80.46.
            SHISHOU_MONEY.Text = Math.Round(Val(BALANCE.Text), 2) + Math.Round(Val(DEAL_TIMES_Money.Text), 2) + Math.Round(Val(shishoutaocan.Text), 2) + Math.Round(Val(BONUS_Money.Text), 2)
            Owe_Money.Text = Val(danqiankuan.Text) + Val(taocanqiaokuan.Text)
        Else
            shishoutaocan.Text = 0
            taochanzong.Text = 0
            taocaancishu.Text = 0
            Owe_Money.Text = 0
            taocanqiaokuan.Text = 0
            SHISHOU_MONEY.Text = 0
            ' With no rows left, the totals still include BALANCE, DEAL_TIMES_Money, BONUS_Money
            ' and danqiankuan. For example, a BALANCE of 200, a DEAL_TIMES_Money of 100 and a
            ' BONUS_Money of 50 give a SHISHOU_MONEY of 350.
            SHISHOU_MONEY.Text = Math.Round(Val(BALANCE.Text), 2) + Math.Round(Val(DEAL_TIMES_Money.Text), 2) + Math.Round(Val(shishoutaocan.Text), 2) + Math.Round(Val(BONUS_Money.Text), 2)
            Owe_Money.Text = Val(danqiankuan.Text) + Val(taocanqiaokuan.Text)
        End If

    End Sub
    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        ' The search text is trimmed, so spaces around a typed number still find the package.
        Dim Product As DataRow = GetServertaocan1(taocanchaxun.Text.Trim) '找套餐

        If Product Is Nothing Then
            MsgBox("   没有找到套餐服务，请确认是否正确！   ", MsgBoxStyle.Information, "会员充值")
            taocanchaxun.Focus()
            Return
        End If
        taocancongfu(Product)
        ' Duplicates are judged by package name, not by number, so two numbers that share one
        ' GROUP_NAME cannot both be added.
        If tccf = True Then
            zhuangtailan.Text = "该服务已存在，请重新选择！"
            zhuangtailan.ForeColor = Color.Blue
            taocanchaxun.Focus()
            Exit Sub
        End If
        ' The count is taken before Add and then used as the new row's index.
        Dim i As Integer = DataGridViewX2.Rows.Count
        Dim t As New DataTable
        Me.DataGridViewX2.Rows.Add()
        ' Each assignment in this block raises DataGridViewX2_CellValueChanged for its column, so
        ' the matching totals are refreshed as the row is filled in.
        With DataGridViewX2.Rows(i)


            .Cells(0).Value = Product.Item("FW_Number")
            .Cells(1).Value = Product.Item("GROUP_NAME")  '套餐名称
            .Cells(2).Value = 0 ''套餐原价
            .Cells(3).Value = GetfuwuZekou(CInt(CurrMember.Item("MEMBER_GRADE_ID")))
            .Cells(4).Value = 0 '结购套餐金额
            .Cells(5).Value = 1 ''购买套餐次数
            .Cells(6).Value = 0 '套餐欠款
            ' The product row is kept both on the grid row's Tag and in currServer1.
            .Tag = Product
            currServer1 = Product
            ' Text + 1 is numeric addition under VB's conversion rules, so "3" becomes 4 rather
            ' than "31".
            LEAVING_DEAL_TIMES.Text = Me.LEAVING_DEAL_TIMES.Text + 1
        End With

    End Sub
    Private Sub taocanchaxun_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles taocanchaxun.KeyPress


        ' Pressing Enter runs the same search-and-add as ButtonX13.
        If e.KeyChar = Chr(13) Then
            ButtonX13_Click(sender, New System.EventArgs)
        End If
    End Sub


    Private Sub DataGridViewX2_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX2.CellValueChanged

        ' Writing a cell inside this handler raises it again for the same row, so a change to
        ' column 2 also runs the column 4 branch.
        danlie = e.ColumnIndex
        hang = e.RowIndex
        Dim str_qian As String = 0
        If DataGridViewX2.Rows.Count > 0 Then
            If danlie = 2 Then '套餐原价
                qudiaobuguifan1(2, hang)    '防止输小数点不规范
                Me.taochanzong.Text = 0
                For i As Integer = 0 To Me.DataGridViewX2.Rows.Count - 1 Step 1
                    Me.taochanzong.Text = Math.Round(Val(Me.taochanzong.Text) + Val(Me.DataGridViewX2(2, i).Value), 2)
                Next
                ' The paid amount is price times discount, so 100 at 0.85 gives 85. Writing it
                ' re-enters the column 4 branch, which refreshes shishoutaocan and SHISHOU_MONEY.
                Me.DataGridViewX2(4, hang).Value = Math.Round(Me.DataGridViewX2(2, hang).Value * Me.DataGridViewX2(3, hang).Value, 2)
            ElseIf danlie = 3 Then '卡折折扣
                qudiaobuguifan1(3, hang)
                ' A discount above 1 is reset to 1, and that write re-enters this handler with 1
                ' and recomputes column 4. A discount of 0 forces column 4 to 0.
                If Me.DataGridViewX2(3, hang).Value <= 1 Then
                    If Me.DataGridViewX2(3, hang).Value = 0 Then
                        Me.DataGridViewX2(4, hang).Value = 0
                    Else
                        Me.DataGridViewX2(4, hang).Value = Math.Round(Me.DataGridViewX2(2, hang).Value * Me.DataGridViewX2(3, hang).Value, 2)
                    End If
                    Me.taochanzong.Text = 0
                    For i As Integer = 0 To Me.DataGridViewX2.Rows.Count - 1 Step 1
                        Me.taochanzong.Text = Math.Round(Val(Me.taochanzong.Text) + Val(Me.DataGridViewX2(2, i).Value), 2)
                    Next
                Else
                    Me.DataGridViewX2(3, hang).Value = 1
                End If
            ElseIf danlie = 4 Then '---结购套餐金额
                qudiaobuguifan1(4, hang)
                Me.shishoutaocan.Text = 0
                For i As Integer = 0 To Me.DataGridViewX2.Rows.Count - 1 Step 1
                    ' qudiaobuguifan1 has already turned an empty or bare-sign value in the edited
                    ' row into 0, so CDbl gets a number for that row.
                    str_qian = Me.DataGridViewX2(4, i).Value
                    Me.shishoutaocan.Text = Math.Round(Val(Me.shishoutaocan.Text) + CDbl(str_qian), 2)

                Next
                Me.SHISHOU_MONEY.Text = 0
                Me.SHISHOU_MONEY.Text = Math.Round(Val(Me.BALANCE.Text), 2) + Math.Round(Val(Me.DEAL_TIMES_Money.Text), 2) + Math.Round(Val(Me.shishoutaocan.Text), 2) + Math.Round(Val(Me.BONUS_Money.Text), 2)
                '应收
            ElseIf danlie = 5 Then '-----购买套餐次数
                qudiaobuguifan1(5, hang)
                If Me.DataGridViewX3.Rows.Count > 0 Then
                    ' The count is checked only when DataGridViewX3 has rows. A negative result
                    ' from chaxuncishu(-1) rejects the entry and puts sum2 back into the cell.
                    If chaxuncishu(-1) >= 0 Then
                        zhuangtailan.Text = "您的套餐(" & Me.DataGridViewX2(1, hang).Value & ")总次数还剩余：" & chaxuncishu(-1) & "次"
                        zhuangtailan.ForeColor = Color.Blue
                    Else
                        MsgBox("   输入套餐(" & Me.DataGridViewX2(1, hang).Value & ")购买次数不足，请重新输入！   ", MsgBoxStyle.Information, "输入错误")
                        Me.DataGridViewX2(5, hang).Value = sum2
                    End If
                End If
                Me.taocaancishu.Text = 0
                For i As Integer = 0 To Me.DataGridViewX2.Rows.Count - 1 Step 1
                    Me.taocaancishu.Text = Math.Round(Val(Me.taocaancishu.Text) + Val(Me.DataGridViewX2(5, i).Value), 2)
                Next
            ElseIf danlie = 6 Then '---------套餐欠款
                qudiaobuguifan1(6, hang)
                Me.taocanqiaokuan.Text = 0
                Me.Owe_Money.Text = 0
                For i As Integer = 0 To Me.DataGridViewX2.Rows.Count - 1 Step 1
                    Me.taocanqiaokuan.Text = Math.Round(Val(Me.taocanqiaokuan.Text) + Val(Me.DataGridViewX2(6, i).Value), 2)
                Next
                ' Owe_Money combines danqiankuan with the package debts, so 30 and 20.5 give 50.5.
                Me.Owe_Money.Text = Math.Round(Val(Me.danqiankuan.Text) + Val(Me.taocanqiaokuan.Text), 2)
            End If
        End If
    End Sub

    Private Sub DataGridViewX2_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewX2.EditingControlShowing
        Try
            fuwuliebie = "DataGridViewX2"
            ' The cast expects a text-box editor; any other editor throws, the empty Catch ignores
            ' it, and no handler is attached for that cell.
            Dim tb As TextBox = CType(CType(sender, DataGridView).CurrentCell.DataGridView.EditingControl, TextBox)
            Dim etb As DataGridViewTextBoxEditingControl = e.Control
            etb.SelectAll()
            ' The grid reuses one editing control between cells, so the handler is removed before
            ' it is added, which keeps it attached only once.
            RemoveHandler etb.KeyPress, AddressOf Cells_KeyPress
            AddHandler etb.KeyPress, AddressOf Cells_KeyPress
            Dim textChangedHandler As EventHandler = AddressOf control_TextChanged

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Tidies the number typed into column a of row b, and a b of -1 skips everything. The text as
    ''' it was before any change is kept in shuculiu and used by both scans below.
    ''' </summary>
    Public Sub qudiaobuguifan1(ByVal a As Integer, ByVal b As Integer)
        Dim pp, ss As Integer
        Dim shuculiu As String
        Dim deng As Integer = 0
        Dim zu() As String
        ss = Me.DataGridViewX2.Rows.Count
        If b <> -1 Then
            shuculiu = Me.DataGridViewX2(a, b).Value
            If InStr(Me.DataGridViewX2(a, b).Value, ".") > 0 Then  '若是输入了小数点
                zu = shuculiu.Split(".")
                ' With a dot, "-.5" becomes "-0.5", ".5" becomes "0.5", and a trailing dot is
                ' dropped so that "12." becomes "12"; a lone "." drops to empty and then to 0
                ' below.
                If zu(0) = "-" And zu(1).Length > 0 Then
                    Me.DataGridViewX2(a, b).Value = "-0." & zu(1)
                ElseIf zu(0) = "" And zu(1).Length > 0 Then
                    Me.DataGridViewX2(a, b).Value = "0." & zu(1)
                ElseIf zu(1).Length <= 0 Then
                    Me.DataGridViewX2(a, b).Value = Mid(Me.DataGridViewX2(a, b).Value, 1, Len(Me.DataGridViewX2(a, b).Value) - 1)
                End If
            Else
                ' Without a dot, zeros are counted from the second character, and any zero found
                ' sends the value through Val, so "007" becomes 7 while "0" and "5" stay as typed.
                deng = 1
                While deng <> 0
                    deng = deng + 1
                    deng = InStr(deng, shuculiu, "0", CompareMethod.Text)
                    If deng <> 0 Then
                        pp = pp + 1
                    End If
                End While
                If pp >= 1 Then
                    Me.DataGridViewX2(a, b).Value = Val(Me.DataGridViewX2(a, b).Value)
                End If
            End If
            ' An empty value, a bare "-" or ".", and "-0" all become 0, so the handler's sums and
            ' products get a number.
            If Me.DataGridViewX2(a, b).Value = Nothing Then
                Me.DataGridViewX2(a, b).Value = 0
            ElseIf Me.DataGridViewX2(a, b).Value.ToString = "-" Then
                Me.DataGridViewX2(a, b).Value = 0
            ElseIf Me.DataGridViewX2(a, b).Value.ToString = "." Then
                Me.DataGridViewX2(a, b).Value = 0
            ElseIf Me.DataGridViewX2(a, b).Value.ToString = "-0" Then
                Me.DataGridViewX2(a, b).Value = 0
            End If
            ' The scan reads the typed text from its second character, so only a minus sign past
            ' the first character (e.g. a pasted "5-3") ends in a message and 0. A leading minus
            ' is a negative value, which Cells_KeyPress lets columns 2, 4 and 6 take, and it
            ' stays; "-.5" is kept as "-0.5".
            If InStr(Me.DataGridViewX2(a, b).Value, "-") > 0 Then
                deng = 1
                pp = 0
                While deng <> 0
                    deng = deng + 1
                    deng = InStr(deng, shuculiu, "-", CompareMethod.Text)
                    If deng <> 0 Then
                        pp = pp + 1
                    End If
                End While
                If pp >= 1 Then
                    MsgBox("   输入格式错误，请重新输入！   ", MsgBoxStyle.Information, "格式错误")
                    Me.zhuangtailan.Text = "输入格式错误，请重新输入！"
                    Me.zhuangtailan.ForeColor = Color.Blue
                    Me.DataGridViewX2(a, b).Value = 0
                End If
            End If
        End If
    End Sub


    ''====
End Class
