' Manages a grid of chosen service items and keeps the form's totals in step with what the user
' types into its amount columns. A selection event adds a row for a service product unless cfz is
' set after jiancecongfu runs, and the amount columns start at zero. Typed text is tidied first by
' the editing-control handlers. Once a cell value changes, qudiaobuguifan normalizes it and the
' matching total is summed again over all rows. jisuan recomputes all three column totals at once,
' GetServer looks up a service product row by number, and handlers share state through form fields
' such as anliu, anliubb, cfz and currServer.
Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' The new row's index is taken from the count before Rows.Add, so a points at the row being
    ''' filled. Columns 4 to 6 start at 0 so later sums over the grid meet numbers rather than empty
    ''' cells; column 8 is left unset.
    ''' </summary>
    Private Sub myselectserver_SelectServer(ByVal Product As System.Data.DataRow) Handles myselectserver.SelectServer

        Dim a As Integer = DataGridViewX4.Rows.Count
        Dim n As New DataTable
        jiancecongfu(Product)
        ' cfz is read right after jiancecongfu(Product) runs; when True no row is added and focus
        ' goes back to the product number box.
        If cfz = True Then
            zhuangtailan.Text = "该服务已存在，请删除后再选择！"
            zhuangtailan.ForeColor = Color.Blue
            PRODUCT_NO1.Focus()
            Exit Sub
        End If

        DataGridViewX4.Rows.Add()
        Dim r As DataGridViewRow = DataGridViewX4.Rows(a)
        Dim Gd As DataRow = GetServer(Product("PRODUCT_NO"))

        r.Cells(0).Value = Product("PRODUCT_NO")
        r.Cells(1).Value = Product("PRODUCT_NAME")
        r.Cells(2).Value = Product("GROUP_NAME")
        ' An empty purchase price, including a DBNull field whose ToString is empty, becomes 0 in
        ' column 3.
        If Product("Purchase_PRICE").ToString <> "" Then
            r.Cells(3).Value = Product("Purchase_PRICE")
        Else
            r.Cells(3).Value = 0
        End If

        r.Cells(4).Value = 0
        r.Cells(5).Value = 0
        r.Cells(6).Value = 0
        r.Cells(7).Value = "按单项"
        r.Cells(9).Value = Product("PRODUCT_GROUP_ID")
        r.Tag = Product
        currServer = Product
    End Sub


    ''' <summary>
    ''' Rebuilds the three totals from scratch rather than adjusting them, so the result does not
    ''' depend on earlier edits. Val reads leading digits and treats empty text as 0. Example:
    ''' column 4 values 30 and 20, shishoutaocan "100", and BALANCE1 and BONUS_Money1 at 0 give
    ''' DEAL_TIMES_Money 50 and SHISHOU_MONEY 150.
    ''' </summary>
    Sub jisuan(ByVal qk As Double)
        If Me.DataGridViewX4.Rows.Count > 0 Then
            Me.DEAL_TIMES_Money.Text = 0
            Me.Owe_Money.Text = Val(Me.taocanqiaokuan.Text)
            Me.LEAVING_DEAL_TIMES.Text = 0
            For i As Integer = 0 To Me.DataGridViewX4.Rows.Count - 1
                ' The totals start again from 0 (the debt from the package debt), and columns 4,
                ' 5 and 6 of each row are added.
                Me.DEAL_TIMES_Money.Text = Val(Me.DEAL_TIMES_Money.Text) + Me.DataGridViewX4.Item(4, i).Value
                Me.Owe_Money.Text = Val(Me.Owe_Money.Text) + Me.DataGridViewX4.Item(5, i).Value
                Me.LEAVING_DEAL_TIMES.Text = Val(Me.LEAVING_DEAL_TIMES.Text) + Me.DataGridViewX4.Item(6, i).Value
            Next
            Me.SHISHOU_MONEY.Text = Val(Me.DEAL_TIMES_Money.Text) + Val(Me.shishoutaocan.Text) + Me.BALANCE1.Value + Me.BONUS_Money1.Value
        Else
            Me.DEAL_TIMES_Money.Text = 0
            Me.SHISHOU_MONEY.Text = Val(Me.DEAL_TIMES_Money.Text) + Val(Me.shishoutaocan.Text) + Me.BALANCE1.Value + Me.BONUS_Money1.Value
            Me.LEAVING_DEAL_TIMES.Text = 0
            ' qk is used only here: with no rows, Owe_Money keeps its current value less qk, e.g.
            ' 80 with qk 30 leaves 50.
            Me.Owe_Money.Text = Val(Me.Owe_Money.Text) - qk
        End If

    End Sub

    ''' <summary>
    ''' Single quotes in the product number are doubled before going into the filter text, e.g. A'1
    ''' becomes A''1, and only rows of the service product type match. The first match is returned,
    ''' or Nothing when there is none.
    ''' </summary>
    Function GetServer(ByVal ProudctNo As String) As DataRow
        Dim Server As New DataTable
        Server = mydb.Find("", "PRODUCT_NO='" & Replace(ProudctNo, "'", "''") & "' and PRODUCT_Type='服务'", "")
        If Server.Rows.Count > 0 Then
            Return Server.Rows(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Each handled column is first normalized by qudiaobuguifan, whose writes to the cell raise
    ''' this event again, and then its total is summed over every row afresh.
    ''' </summary>
    Private Sub DataGridViewX4_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX4.CellValueChanged

        anliu = e.ColumnIndex
        anliubb = e.RowIndex
        If Me.DataGridViewX4.Rows.Count > 0 Then
            If anliu = 4 Then
                Call qudiaobuguifan(4, anliubb)
                Dim doub As String = Me.DataGridViewX4.Item(4, anliubb).Value
                Me.DEAL_TIMES_Money.Text = 0

                For i As Integer = 0 To Me.DataGridViewX4.Rows.Count - 1
                    Me.DEAL_TIMES_Money.Text = Val(Me.DEAL_TIMES_Money.Text) + Me.DataGridViewX4.Item(4, i).Value
                Next

                ' Unlike jisuan, this sum reads BALANCE and BONUS_Money as text through CDbl, each
                ' rounded to 2 places; CDbl fails on empty or non-numeric text where Val would
                ' give 0.
                Me.SHISHOU_MONEY.Text = Math.Round(CDbl(Me.BALANCE.Text), 2) + Math.Round(CDbl(DEAL_TIMES_Money.Text), 2) + Math.Round(CDbl(Me.shishoutaocan.Text), 2) + Math.Round(CDbl(Me.BONUS_Money.Text), 2)
            ElseIf anliu = 5 Then
                Call qudiaobuguifan(5, anliubb)
                Me.Owe_Money.Text = 0
                Me.danqiankuan.Text = 0
                For i As Integer = 0 To Me.DataGridViewX4.Rows.Count - 1
                    Me.danqiankuan.Text = Val(Me.danqiankuan.Text) + Me.DataGridViewX4.Item(5, i).Value
                Next
                ' Owe_Money is the per-item debt sum plus the package debt, e.g. rows 10 and 5
                ' with taocanqiaokuan 20 give 35.
                Me.Owe_Money.Text = Val(Me.danqiankuan.Text) + Val(Me.taocanqiaokuan.Text)
            ElseIf anliu = 6 Then
                Call qudiaobuguifan(6, anliubb)
                Me.LEAVING_DEAL_TIMES.Text = 0
                For i As Integer = 0 To Me.DataGridViewX4.Rows.Count - 1
                    Me.LEAVING_DEAL_TIMES.Text = Val(Me.LEAVING_DEAL_TIMES.Text) + Me.DataGridViewX4.Item(6, i).Value
                Next
            ElseIf anliu = 3 Then
                ' Column 3 is only normalized; no total here depends on it.
                Call qudiaobuguifan(3, anliubb)
            End If
        Else
            ' With no rows left, only the matching total is reset. For column 4, SHISHOU_MONEY is
            ' computed before DEAL_TIMES_Money is cleared, so it still includes the previous deal
            ' amount.
            If anliu = 4 Then
                Me.SHISHOU_MONEY.Text = Val(Me.DEAL_TIMES_Money.Text) + Val(Me.shishoutaocan.Text) + Me.BALANCE1.Value + Me.BONUS_Money1.Value
                Me.DEAL_TIMES_Money.Text = 0
            ElseIf anliu = 5 Then
                Me.Owe_Money.Text = 0
            ElseIf anliu = 6 Then
                Me.LEAVING_DEAL_TIMES.Text = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts hyphens from position 2 onward, restarting InStr one character after each hit, and
    ''' cfs ends True when at most one is found. "-a-b" counts only the hyphen at 3, so True;
    ''' "a-b-c" counts those at 2 and 4, so False; empty text gives True.
    ''' </summary>
    Public Sub chonfu(ByVal str As String)
        Dim n As Integer = 1
        Dim j As Integer
        cfs = False
        While n <> 0
            n = n + 1
            n = InStr(n, str, "-", CompareMethod.Text)
            If n <> 0 Then j = j + 1
        End While
        If j <= 1 Then
            cfs = True
        Else
            cfs = False
        End If

    End Sub

    ''' <summary>
    ''' ds keeps the value as it was on entry, and the final hyphen check reads ds, not the
    ''' rewritten cell.
    ''' </summary>
    Sub qudiaobuguifan(ByVal a As Integer, ByVal b As Integer)
        Dim j As Integer = 0
        Dim e As Integer
        Dim n As Integer = Me.DataGridViewX4.Rows.Count
        Dim t As New DataTable
        Dim ds As String = Me.DataGridViewX4.Item(a, b).Value
        If InStr(Me.DataGridViewX4.Item(a, b).Value, ".", CompareMethod.Binary) > 0 Then
            ' Only the parts before and after the first dot are inspected: "-.5" becomes "-0.5",
            ' ".5" becomes "0.5" and "12." loses its trailing dot to become "12".
            Dim ba As String() = ds.Split("."c)



            If ba(0) = "-" And ba(1).Length > 0 Then
                Me.DataGridViewX4.Item(a, b).Value = "-0." & ba(1)
            ElseIf ba(0) = "" And ba(1).Length > 0 Then
                Me.DataGridViewX4.Item(a, b).Value = "0." & ba(1)
            ElseIf ba(1).Length <= 0 Then
                Me.DataGridViewX4.Item(a, b).Value = Mid(Me.DataGridViewX4.Item(a, b).Value, 1, Len(Me.DataGridViewX4.Item(a, b).Value) - 1)
            End If
        Else
            ' Without a dot, any zero after the first character sends the cell through Val, which
            ' drops leading zeros: "007" becomes 7 and "10" stays 10, while a lone "0" is left as
            ' text.
            e = 1
            Do While (e)
                e = e + 1
                e = InStr(e, ds, "0", CompareMethod.Text)
                If e <> 0 Then j = j + 1
            Loop
            If j >= 1 Then
                Me.DataGridViewX4.Item(a, b).Value = Val(Me.DataGridViewX4.Item(a, b).Value)
            End If
        End If

        ' Empty text equals Nothing in this comparison, so a cleared cell, a lone sign, a lone dot
        ' or "-0" all become 0.
        If Me.DataGridViewX4.Item(a, b).Value = Nothing Then
            Me.DataGridViewX4.Item(a, b).Value = 0
        ElseIf Me.DataGridViewX4.Item(a, b).Value.ToString = "-" Then
            Me.DataGridViewX4.Item(a, b).Value = 0
        ElseIf Me.DataGridViewX4.Item(a, b).Value.ToString = "." Then
            Me.DataGridViewX4.Item(a, b).Value = 0
        ElseIf Me.DataGridViewX4.Item(a, b).Value.ToString = "-0" Then
            Me.DataGridViewX4.Item(a, b).Value = 0
        End If

        ' A value such as "5-" or "1-2" has a hyphen past the first character, so it is rejected
        ' with a message and reset to 0, while "-5" passes.
        If InStr(Me.DataGridViewX4.Item(a, b).Value, "-", CompareMethod.Binary) > 0 Then
            e = 1
            j = 0
            ' j is reset here, so only '-'s after the first position count toward rejection.
            Do While (e)
                e = e + 1
                e = InStr(e, ds, "-", CompareMethod.Text)
                If e <> 0 Then j = j + 1
            Loop
            If j >= 1 Then
                MsgBox("   输入格式错误，请重新输入！   ", MsgBoxStyle.Information, "格式错误")
                zhuangtailan.Text = "输入格式错误，请重新输入！"
                zhuangtailan.ForeColor = Color.Blue
                Me.DataGridViewX4.Item(a, b).Value = 0
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs when a cell enters edit mode. DataGridView reuses its editing text box across cells, so
    ''' each handler is removed before being added to keep a single subscription. RemoveHandler with
    ''' a fresh delegate still matches the earlier one because both target the same method on the
    ''' same instance. If the editing control is not a text box, the cast fails, the empty Catch
    ''' swallows it and no handlers are attached.
    ''' </summary>
    Private Sub DataGridViewX4_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewX4.EditingControlShowing
        Try
            fuwuliebie = "DataGridViewX4" '找到修改数量的列表名
            Dim tb As TextBox = CType(CType(sender, DataGridView).CurrentCell.DataGridView.EditingControl, TextBox) '文本 
            Dim dgvtb As DataGridViewTextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl) '文本 
            dgvtb.SelectAll()
            RemoveHandler dgvtb.KeyPress, AddressOf Cells_KeyPress
            AddHandler dgvtb.KeyPress, AddressOf Cells_KeyPress
            Dim _editHandler As New EventHandler(AddressOf control_TextChanged) '当文本修改时产生的事件
            RemoveHandler dgvtb.TextChanged, _editHandler
            AddHandler dgvtb.TextChanged, _editHandler
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Tidies text as it is typed: "." becomes "0.", "-." becomes "-0.", and a trailing hyphen
    ''' after other characters is dropped, so "5-" becomes "5". Setting Text raises this handler
    ''' again, and the repeat stops once the text no longer changes.
    ''' </summary>
    Private Sub control_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim <> "" Then
                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Substring(0, 1) = "." Then
                    CType(sender, DataGridViewTextBoxEditingControl).Text = "0" & CType(sender, DataGridViewTextBoxEditingControl).Text.Trim
                End If
                ' For one-character text Substring(0, 2) throws, the Catch swallows it and the
                ' trailing-hyphen step is skipped, so a lone "-" stays as typed.
                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Substring(0, 2) = "-." Then
                    CType(sender, DataGridViewTextBoxEditingControl).Text = "-0." & CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Replace("-.", "")
                End If
            End If

            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Length > 1 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Substring(0, 1) <> "." Then
                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Substring(CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Length - 1, 1) = "-" Then
                    CType(sender, DataGridViewTextBoxEditingControl).Text = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Substring(0, CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Length - 1)
                End If
            End If


        Catch ex As Exception
        End Try
        ' Sits outside the Try so it runs even after a swallowed exception, putting the caret back
        ' at the end after Text was rewritten.
        CType(sender, DataGridViewTextBoxEditingControl).Select(CType(sender, DataGridViewTextBoxEditingControl).TextLength, 1)
    End Sub
End Class
