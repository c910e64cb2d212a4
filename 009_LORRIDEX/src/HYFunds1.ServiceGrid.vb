' Manages the service grid DataGridViewX4 on the HYFunds1 form: services picked in the
' myselectserver dialog become rows, edited cells are cleaned up, and column totals are written
' into the form's text boxes. An edit goes through EditingControlShowing first, which hooks
' keystroke filtering onto the cell's text box. CellValueChanged then calls qudiaobuguifan to
' normalize the stored value and re-sums the edited column. Column 4 sums into DEAL_TIMES_Money
' and feeds SHISHOU_MONEY, column 5 plus taocanqiaokuan gives Owe_Money, and column 6 sums into
' LEAVING_DEAL_TIMES. Deleting a row goes through jisuan, which rebuilds those totals.
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only stores the given string in the caozuoyuan1 field.
    ''' </summary>
    Public Sub caozuoyuan(ByVal czy As String)
        Me.caozuoyuan1 = czy
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The picker opens only when jiance is exactly "YES". It opens modally with TabItem1 shown
        ' and TabItem2 hidden; otherwise only the red status message appears.
        If jiance = "YES" Then
            myselectserver.TabItem2.Visible = False
            myselectserver.TabItem1.Visible = True
            myselectserver.ShowDialog()

        Else
            zhuangtailan.Text = "未选择会员不能操作，请先选择会员！"
            zhuangtailan.ForeColor = Color.Red
        End If

    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        If DataGridViewX4.SelectedRows.Count > 0 Then
            Dim dd1 As Double = 0

            ' The column-5 amount is read before the row is removed, because jisuan subtracts it
            ' from Owe_Money when no rows are left.
            dd1 = Val(DataGridViewX4.SelectedRows(0).Cells(5).Value)
            DataGridViewX4.Rows.Remove(DataGridViewX4.SelectedRows(0))

            jisuan(dd1)
        Else
            zhuangtailan.Text = "未选择服务项目，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' jiancecongfu is expected to set cfz for this product. When cfz is True, no row is added and
    ''' focus returns to PRODUCT_NO1.
    ''' </summary>
    Private Sub myselectserver_SelectServer(ByVal Product As DataRow) Handles myselectserver.SelectServer
        ' i is the row count taken before Rows.Add, and it is used as the index of the added row.
        Dim i As Integer = DataGridViewX4.Rows.Count

        Dim t As New DataTable
        jiancecongfu(Product)
        If cfz = True Then
            zhuangtailan.Text = "该服务已存在，请删除后再选择！"
            zhuangtailan.ForeColor = Color.Blue
            PRODUCT_NO1.Focus()
        Else
            DataGridViewX4.Rows.Add()

            With DataGridViewX4.Rows(i)
                Dim s As DataRow = GetServer(Product("PRODUCT_NO"))

                .Cells(0).Value = Product("PRODUCT_NO")
                .Cells(1).Value = Product("PRODUCT_NAME")
                .Cells(2).Value = Product("GROUP_NAME")
                ' A missing price, which gives "" through ToString, is stored as 0. Columns 4 to 6
                ' start at 0, so a new row adds nothing to the totals until it is edited.
                If Product("Purchase_PRICE").ToString <> "" Then
                    .Cells(3).Value = Product("Purchase_PRICE")
                Else
                    .Cells(3).Value = 0
                End If

                .Cells(4).Value = 0
                .Cells(5).Value = 0
                .Cells(6).Value = 0
                .Cells(7).Value = "按单项"
                .Cells(9).Value = Product("PRODUCT_GROUP_ID")
                ' The picked DataRow is kept both in the row's Tag and in currServer.
                .Tag = Product
                currServer = Product
            End With
        End If
    End Sub
    ''' <summary>
    ''' With rows present, all three totals are rebuilt from the grid and qk is ignored. Owe_Money
    ''' starts from taocanqiaokuan, and SHISHOU_MONEY adds DEAL_TIMES_Money, shishoutaocan, BALANCE1
    ''' and BONUS_Money1. With no rows, the totals are zeroed and only qk is subtracted from
    ''' Owe_Money.
    ''' </summary>
    Public Sub jisuan(ByVal qk As Double)
        If DataGridViewX4.Rows.Count > 0 Then
            DEAL_TIMES_Money.Text = 0
            Owe_Money.Text = Val(taocanqiaokuan.Text)
            LEAVING_DEAL_TIMES.Text = 0
            For i As Integer = 0 To DataGridViewX4.Rows.Count - 1
                DEAL_TIMES_Money.Text = Val(DEAL_TIMES_Money.Text) + DataGridViewX4.Item(4, i).Value
                Owe_Money.Text = Val(Owe_Money.Text) + DataGridViewX4.Item(5, i).Value
                LEAVING_DEAL_TIMES.Text = Val(LEAVING_DEAL_TIMES.Text) + DataGridViewX4.Item(6, i).Value
            Next

            SHISHOU_MONEY.Text = Val(DEAL_TIMES_Money.Text) + Val(shishoutaocan.Text) + BALANCE1.Value + BONUS_Money1.Value
        Else
            DEAL_TIMES_Money.Text = 0
            SHISHOU_MONEY.Text = Val(DEAL_TIMES_Money.Text) + Val(shishoutaocan.Text) + BALANCE1.Value + BONUS_Money1.Value
            LEAVING_DEAL_TIMES.Text = 0
            ' For example, if Owe_Money is 150 and the last row removed held 50 in column 5,
            ' Owe_Money becomes 100.
            Owe_Money.Text = Val(Owe_Money.Text) - qk
        End If
    End Sub

    Public Function GetServer(ByVal ProudctNo As String) As DataRow
        Dim aa As New DataTable
        ' Single quotes are doubled so the product number stays inside the filter literal. Only
        ' rows typed '服务' match; the first match is returned, and Nothing if there is none.
        aa = mydb.Find("", "PRODUCT_NO='" & Replace(ProudctNo, "'", "''") & "' and PRODUCT_Type='服务'", "")
        If aa.Rows.Count > 0 Then
            Return aa.Rows(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The edited column and row are kept in anliu and anliubb. The cell is normalized first, then
    ''' only the total for that column is recomputed.
    ''' </summary>
    Private Sub DataGridViewX4_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX4.CellValueChanged
        anliu = e.ColumnIndex
        anliubb = e.RowIndex

        If DataGridViewX4.Rows.Count > 0 Then
            If anliu = 4 Then
                Dim aa As String
                qudiaobuguifan(4, anliubb)
                aa = DataGridViewX4.Item(4, anliubb).Value

                DEAL_TIMES_Money.Text = 0
                For i As Integer = 0 To DataGridViewX4.Rows.Count - 1
                    DEAL_TIMES_Money.Text = Val(DEAL_TIMES_Money.Text) + DataGridViewX4.Item(4, i).Value
                Next

                ' This uses BALANCE.Text and BONUS_Money.Text, each rounded to 2 decimals. jisuan
                ' adds BALANCE1.Value and BONUS_Money1.Value instead.
                SHISHOU_MONEY.Text = Math.Round(Val(BALANCE.Text), 2) + Math.Round(Val(DEAL_TIMES_Money.Text), 2) + Math.Round(Val(shishoutaocan.Text), 2) + Math.Round(Val(BONUS_Money.Text), 2)
            ElseIf anliu = 5 Then
                qudiaobuguifan(5, anliubb)
                Owe_Money.Text = 0
                danqiankuan.Text = 0
                For i As Integer = 0 To DataGridViewX4.Rows.Count - 1
                    danqiankuan.Text = Val(danqiankuan.Text) + DataGridViewX4.Item(5, i).Value
                Next
                ' For example, column-5 values of 30 and 20 with taocanqiaokuan at 100 give
                ' danqiankuan 50 and Owe_Money 150.
                Owe_Money.Text = Val(danqiankuan.Text) + Val(taocanqiaokuan.Text)
            ElseIf anliu = 6 Then
                qudiaobuguifan(6, anliubb)
                LEAVING_DEAL_TIMES.Text = 0
                For i As Integer = 0 To DataGridViewX4.Rows.Count - 1
                    LEAVING_DEAL_TIMES.Text = Val(LEAVING_DEAL_TIMES.Text) + DataGridViewX4.Item(6, i).Value
                Next
            ElseIf anliu = 3 Then
                ' Column 3 is only normalized, because no total uses it.
                qudiaobuguifan(3, anliubb)
            End If
        Else
            If anliu = 4 Then
                ' SHISHOU_MONEY is computed from the current DEAL_TIMES_Money text before that
                ' text is zeroed.
                SHISHOU_MONEY.Text = Val(DEAL_TIMES_Money.Text) + Val(shishoutaocan.Text) + BALANCE1.Value + BONUS_Money1.Value
                DEAL_TIMES_Money.Text = 0
            ElseIf anliu = 5 Then
                Owe_Money.Text = 0
            ElseIf anliu = 6 Then
                LEAVING_DEAL_TIMES.Text = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts hyphens found from the second character onward and sets cfs True when there is at
    ''' most one. "-AB" and "A-B" give True, and "A-B-C" gives False. Each InStr call starts one
    ''' past the previous hit, and a result of 0 ends the loop.
    ''' </summary>
    Public Sub chonfu(ByVal str As String)
        Dim ff, nn As Integer
        cfs = False
        ff = 1
        Do While ff <> 0
            ff = ff + 1
            ff = InStr(ff, str, "-", CompareMethod.Text)
            If ff <> 0 Then
                nn = nn + 1
            End If
        Loop

        If nn <= 1 Then
            cfs = True
        Else
            cfs = False
        End If
    End Sub

    ''' <summary>
    ''' Normalizes the text in cell (column a, row b) into a number-like value. A Nothing cell
    ''' reaches the checks below as Nothing and becomes 0.
    ''' </summary>
    Public Sub qudiaobuguifan(ByVal a As Integer, ByVal b As Integer)
        Dim num, num11, num1 As Integer
        Dim strarr(), str1 As String
        num = 0
        num1 = DataGridViewX4.Rows.Count
        Dim aa As New DataTable
        Dim enteredText As String = ""
        enteredText = DataGridViewX4.Item(a, b).Value
        If InStr(DataGridViewX4.Item(a, b).Value, ".") > 0 Then
            strarr = enteredText.Split(".")
            ' "-.5" becomes "-0.5", ".5" becomes "0.5", and "5." loses its trailing dot to become
            ' "5". Text such as "1.2" matches no branch and is kept.
            If strarr(0) = "-" And strarr(1).Length > 0 Then
                DataGridViewX4.Item(a, b).Value = "-0." & strarr(1)
            ElseIf strarr(0) = "" And strarr(1).Length > 0 Then
                DataGridViewX4.Item(a, b).Value = "0." & strarr(1)
            ElseIf strarr(1).Length <= 0 Then
                DataGridViewX4.Item(a, b).Value = Mid(DataGridViewX4.Item(a, b).Value, 1, Len(DataGridViewX4.Item(a, b).Value) - 1)
            End If
        Else
            ' Zeros are counted from the second character. "007" has one there, so it becomes Val
            ' 7. "05" has none and is left as typed.
            num11 = 1
            Do While num11 <> 0
                num11 = num11 + 1
                num11 = InStr(num11, enteredText, "0", CompareMethod.Text)
                If num11 <> 0 Then
                    num = num + 1
                End If
            Loop

            If num >= 1 Then
                DataGridViewX4.Item(a, b).Value = Val(DataGridViewX4.Item(a, b).Value)
            End If

        End If

        ' Leftovers that are not numbers ("-", "." and "-0") are replaced with 0.
        If DataGridViewX4.Item(a, b).Value = Nothing Then
            DataGridViewX4.Item(a, b).Value = 0
        ElseIf DataGridViewX4.Item(a, b).Value.ToString = "-" Then
            DataGridViewX4.Item(a, b).Value = 0
        ElseIf DataGridViewX4.Item(a, b).Value.ToString = "." Then
            DataGridViewX4.Item(a, b).Value = 0
        ElseIf DataGridViewX4.Item(a, b).Value.ToString = "-0" Then
            DataGridViewX4.Item(a, b).Value = 0
        End If

        ' Hyphens are counted in enteredText, the text as entered, starting at the second character. "-5"
        ' passes, while "5-" or "--5" is reset to 0 with a message.
        If InStr(DataGridViewX4.Item(a, b).Value, "-") > 0 Then
            num = 0
            num11 = 1
            Do While num11 <> 0
                num11 = num11 + 1
                num11 = InStr(num11, enteredText, "-", CompareMethod.Text)

                If num11 <> 0 Then
                    num = num + 1
                End If
            Loop

            If num >= 1 Then
                MsgBox("   输入格式错误，请重新输入！   ", MsgBoxStyle.Information, "格式错误")
                zhuangtailan.Text = "输入格式错误，请重新输入！"
                zhuangtailan.ForeColor = Color.Blue
                DataGridViewX4.Item(a, b).Value = 0
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub

    '金额限制
    Private Sub DataGridViewX4_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewX4.EditingControlShowing
        ' The DataGridView reuses its editing control, so each handler is removed before being
        ' added. This keeps one subscription per event across edits; removing a new EventHandler
        ' works because delegates compare by method and target. If the editor is not a TextBox,
        ' the cast throws and the empty Catch skips the hookup.
        Try
            fuwuliebie = "DataGridViewX4"

            Dim control As TextBox
            control = DirectCast(DirectCast(sender, DataGridView).CurrentCell.DataGridView.EditingControl, TextBox)
            Dim txtControl As DataGridViewTextBoxEditingControl = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
            txtControl.SelectAll()
            RemoveHandler txtControl.KeyPress, AddressOf Cells_KeyPress
            AddHandler txtControl.KeyPress, AddressOf Cells_KeyPress
            Dim textHandler As EventHandler = New EventHandler(AddressOf control_TextChanged)
            RemoveHandler txtControl.TextChanged, textHandler
            AddHandler txtControl.TextChanged, textHandler
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the text as it is typed: a leading "." becomes "0.", a leading "-." becomes "-0.",
    ''' and a trailing "-" after another character is dropped. Setting Text raises TextChanged
    ''' again, and it repeats until no rule applies.
    ''' </summary>
    Private Sub control_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim() <> "" Then

                If DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim().Substring(0, 1) = "." Then
                    DirectCast(sender, DataGridViewTextBoxEditingControl).Text = "0" + DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim()
                End If
                ' On one-character text, Substring(0, 2) throws and the Catch skips the remaining
                ' checks, so a lone "-" is kept.
                If DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim().Substring(0, 2) = "-." Then
                    DirectCast(sender, DataGridViewTextBoxEditingControl).Text = "-0." + DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim().Replace("-.", "")
                End If
            End If
            If DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim().Length > 1 And DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim().Substring(0, 1) <> "." Then

                If DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim().Substring(DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim().Length - 1, 1) = "-" Then
                    DirectCast(sender, DataGridViewTextBoxEditingControl).Text = DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim().Substring(0, DirectCast(sender, DataGridViewTextBoxEditingControl).Text.Trim().Length - 1)
                End If
            End If

        Catch
        End Try
        ' This runs even after an exception and puts the caret at the end of the text, so rewrites
        ' don't move it back to the start.
        DirectCast(sender, DataGridViewTextBoxEditingControl).Select(DirectCast(sender, DataGridViewTextBoxEditingControl).TextLength, 1)
    End Sub
End Class
