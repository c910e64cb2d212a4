' Filters the keys typed into a cell editor of five DataGridView controls on HYFunds1, so that
' numeric cells take either a signed number with at most two digits after the point or whole
' digits only. One KeyPress handler picks the grid by comparing the field fuwuliebie with the grid
' names. For DataGridViewX2, X3, X5 and X6 it then takes the column from that grid's SelectedCells
' and applies the rule set for that column. Keys a cell can never hold beep twice and have KeyChar
' overwritten, while keys that only break the number's shape at that moment are refused silently
' through e.Handled. Most tests read the editor's whole current text rather than the caret, so a
' fully selected cell is emptied before them, and the tests then judge the new entry rather than
' the value being replaced. When fuwuliebie names none of the five grids, no key is filtered.
Imports System.Data.SqlClient
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.mail
Imports Microsoft.Office.Interop
Imports LORRIDEX.SharedClass
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    '限制只能输入数字
    Private Sub Cells_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        '这是判断是输入小数时最多只能输入两位小数,如果输入多位则不显示.
        If fuwuliebie = "DataGridViewX4" Then
            ' Only "0" to "9", ".", "-", Backspace and Enter get past this test. Anything else,
            ' such as a letter or a space, beeps twice and none of the checks below run for it.
            ' Char.IsNumber, used below, would also accept non-ASCII digits, but this test has
            ' already kept those out.
            If e.KeyChar <> ControlChars.Back And e.KeyChar <> ControlChars.Cr And e.KeyChar <> "." And e.KeyChar <> "-" And (e.KeyChar < "0" Or e.KeyChar > "9") Then
                Beep()
                Beep()
                e.KeyChar = ""
            Else
                ' When the whole text is selected, for example when typing starts on a cell
                ' showing "12.34", the text is emptied before the checks. Without this, "12.34"
                ' would already count as having two decimals, and the "5" meant to replace it
                ' would be refused. An empty cell also matches, since both sides are empty.
                If CType(sender, DataGridViewTextBoxEditingControl).SelectedText.Trim = CType(sender, DataGridViewTextBoxEditingControl).Text Then
                    CType(sender, DataGridViewTextBoxEditingControl).Text = ""
                End If
                ' Splitting the trimmed text on "." gives two or more parts only when it holds a
                ' point: "1.2" gives {"1","2"}, "1" gives {"1"}. The same split on "-" just below
                ' tests for a minus.
                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                    ' With both a point and a minus present, only digits pass, and only while
                    ' fewer than two follow the point. For example "-1.2" takes "5" to give
                    ' "-1.25", which then refuses any further digit.
                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                        If Char.IsNumber(e.KeyChar) = False Then
                            e.Handled = True
                        Else
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                ' Index 1 is the text between the first point and any second one,
                                ' so the count ignores where the caret is. With "1.25" and the
                                ' caret before the point, a digit is still refused.
                                Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                If decimals.Length > 1 Then
                                    e.Handled = True
                                End If
                            End If
                        End If
                    Else
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                If Char.IsNumber(e.KeyChar) = False Then
                                    e.Handled = True
                                End If
                            End If
                            If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                    Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If decimals.Length > 1 Then
                                        e.Handled = True
                                    End If
                                End If
                            Else
                                If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") > 0 Then
                                    Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If decimals.Length > 1 Then
                                        e.Handled = True
                                    End If
                                Else
                                    ' With a point and no minus, a second "." is refused at once,
                                    ' and a digit is refused once two decimals exist. For example
                                    ' "3.5" takes "0", and "3.50" then refuses both "0" and ".".
                                    If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar <> "-" Then
                                        Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If decimals.Length > 1 Or e.KeyChar = "." Then
                                            e.Handled = True
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "-" Then
                                e.Handled = True
                            End If
                        End If
                    End If
                Else
                    ' With no point yet and a minus present, digits and "." are allowed but no
                    ' second "-". With neither present, digits and "." are allowed, and "-" only at
                    ' the start.
                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            End If
                        Else
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." Then
                                e.Handled = True
                            End If
                        End If
                    Else
                        ' SelectionStart is read after the clearing above. On a cell whose text
                        ' was fully selected, the text is now empty, so the caret is at 0 and a
                        ' leading "-" is accepted.
                        If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." And (e.KeyChar <> "-" Or CType(sender, DataGridViewTextBoxEditingControl).SelectionStart > 0) Then
                            e.Handled = True
                        End If
                    End If

                End If
                ' Backspace is not a digit, so several of the nested tests above refuse it, for
                ' instance on "-1.5". Resetting Handled here keeps it able to delete in every
                ' state.
                If e.KeyChar = ControlChars.Back Then
                    e.Handled = False
                End If
            End If
        ElseIf fuwuliebie = "DataGridViewX2" Then
            ' The column is taken from the last cell enumerated from SelectedCells, which is the
            ' edited cell when only one cell is selected. With nothing selected column stays 0, no
            ' branch below matches, and every key goes through.
            Dim column As Integer
            For Each Cell As DataGridViewCell In CType(DataGridViewX2, DataGridView).SelectedCells
                column = Cell.ColumnIndex
            Next

            ' As in DataGridViewX4, the clear runs only for keys that the column would accept, so
            ' a refused key leaves a fully selected cell as it was.
            If (column < 2 Or column > 6 Or (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Or e.KeyChar = ControlChars.Cr Or (e.KeyChar = "." And column <> 5) Or (e.KeyChar = "-" And (column = 2 Or column = 4 Or column = 6))) And CType(sender, DataGridViewTextBoxEditingControl).SelectedText.Trim = CType(sender, DataGridViewTextBoxEditingControl).Text Then
                ' For example, with "120" fully selected, a "." in column 5 leaves it in place,
                ' while a digit in any column clears it. Columns below 2 or above 6 clear for any
                ' key.
                CType(sender, DataGridViewTextBoxEditingControl).Text = ""
            End If
            ' Columns 2, 4 and 6 use the signed two-decimal rule of DataGridViewX4, with two
            ' differences. A further "." after a point is refused by its own test, and when the
            ' text has neither point nor minus, a "-" passes at any caret position.
            If column = 2 Or column = 4 Or column = 6 Then
                If e.KeyChar <> ControlChars.Back And e.KeyChar <> ControlChars.Cr And e.KeyChar <> "." And e.KeyChar <> "-" And (e.KeyChar < "0" Or e.KeyChar > "9") Then
                    Beep()
                    Beep()
                    e.KeyChar = ""
                Else
                    ' Tracing "12.3" with key "4": there is a point but no minus, so the tests
                    ' fall through to the last one. There the single decimal "3" lets the digit
                    ' pass, giving "12.34". A "5" after that finds two decimals and is refused.
                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                        ' With both a point and a minus, only digits pass, up to two after the
                        ' point, just as in DataGridViewX4.
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            Else
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                    Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If decimals.Length > 1 Then
                                        e.Handled = True
                                    End If
                                End If
                            End If
                        Else
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If Char.IsNumber(e.KeyChar) = False Then
                                        e.Handled = True
                                    End If
                                End If
                                If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                        Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If decimals.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    End If
                                Else
                                    If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") > 0 Then

                                        Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If decimals.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    Else
                                        If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar = "." Then
                                            Dim b As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                            ' Every string has a length of at least zero, so with
                                            ' a point and no minus this refuses "." outright. "7."
                                            ' and "7.25" both refuse a second point.
                                            If b.Length >= 0 Then
                                                e.Handled = True
                                            End If
                                        Else
                                            ' Keys other than "-" then meet the two-decimal limit:
                                            ' "7.2" takes "5", and "7.25" refuses "6".
                                            If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar <> "-" Then
                                                Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                                If decimals.Length > 1 Then
                                                    e.Handled = True
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "-" Then
                                    e.Handled = True
                                End If
                            End If
                        End If
                    Else
                        ' With no point yet, digits and "." pass once a minus exists, so "-4" may
                        ' become "-4.". With neither sign present, digits, "." and "-" all pass,
                        ' with no caret check.
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If Char.IsNumber(e.KeyChar) = False Then
                                    e.Handled = True
                                End If
                            Else
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." Then
                                    e.Handled = True
                                End If
                            End If
                        Else
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." And e.KeyChar <> "-" Then
                                e.Handled = True
                            End If
                        End If
                    End If
                    ' As in DataGridViewX4, Backspace is let through whatever the tests above
                    ' decided.
                    If e.KeyChar = ControlChars.Back Then
                        e.Handled = False
                    End If
                End If
            ElseIf column = 3 Then
                ' Column 3 applies the same first filter, so "-" gets past it and is then judged
                ' by the decimal tests that follow.
                If e.KeyChar <> ControlChars.Back And e.KeyChar <> ControlChars.Cr And e.KeyChar <> "." And e.KeyChar <> "-" And (e.KeyChar < "0" Or e.KeyChar > "9") Then
                    Beep()
                    Beep()
                    e.KeyChar = ""
                Else
                    ' With a point present, any key but Backspace is refused once two decimals
                    ' exist, and a second "." is always refused. For example, "5." refuses "."
                    ' and takes "2", and "5.25" then refuses everything.
                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                        If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                ' The decimals part is empty right after the point: "5." splits
                                ' into {"5",""}. That is why an empty part gets its own test for a
                                ' repeated ".".
                                If decimals <> "" Then
                                    If decimals.Length > 1 Or e.KeyChar = "." Then
                                        e.Handled = True
                                    End If
                                ElseIf decimals = "" And e.KeyChar = "." Then
                                    e.Handled = True
                                End If
                            End If
                        End If
                    Else
                        ' With no point, only digits and "." are accepted, so this column refuses
                        ' a leading "-". For example an empty cell refuses "-", and "12" takes
                        ' ".".
                        If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." Then
                            e.Handled = True
                        End If
                    End If
                    ' Backspace is restored after the tests, as in the other decimal columns.
                    If e.KeyChar = ControlChars.Back Then
                        e.Handled = False
                    End If
                End If
            ElseIf column = 5 Then
                ' Column 5 takes digits only, so "." and "-" beep here as well, while Backspace
                ' and Enter pass untouched. No Handled flag is set in this column; refused keys
                ' only have their KeyChar overwritten. Columns 0, 1 and from 7 on match none of
                ' these branches, so keys there pass unfiltered.
                If e.KeyChar <> ControlChars.Back And e.KeyChar <> ControlChars.Cr Then
                    If (e.KeyChar < "0" Or e.KeyChar > "9") Then
                        Beep()
                        Beep()
                        e.KeyChar = ""
                    End If
                End If
            End If
        ElseIf fuwuliebie = "DataGridViewX3" Then
            ' This filter runs before the column is known and covers every column of
            ' DataGridViewX3. A letter is therefore refused even in columns other than 3 and 4,
            ' while digits, "." and "-" pass freely there.
            If e.KeyChar <> ControlChars.Back And e.KeyChar <> ControlChars.Cr And e.KeyChar <> "." And e.KeyChar <> "-" And (e.KeyChar < "0" Or e.KeyChar > "9") Then
                Beep()
                Beep()
                e.KeyChar = ""
            Else
                ' This uses the same last-selected-cell lookup as DataGridViewX2. With no
                ' selection column stays 0, which leaves only the filter above in force.
                Dim column As Integer
                For Each Cell As DataGridViewCell In CType(DataGridViewX3, DataGridView).SelectedCells
                    column = Cell.ColumnIndex
                Next

                ' Column 3 runs the signed two-decimal rule of DataGridViewX4. It clears a fully
                ' selected cell for any key that passed the filter above, and it accepts "-" at
                ' any caret position while the text holds neither sign nor point.
                If column = 3 Then
                    If CType(sender, DataGridViewTextBoxEditingControl).SelectedText.Trim = CType(sender, DataGridViewTextBoxEditingControl).Text Then
                        CType(sender, DataGridViewTextBoxEditingControl).Text = ""
                    End If
                    ' Tracing "-", "8", ".", "5", "0" into an empty cell: "-" and "8" pass the
                    ' no-point tests, and "." passes because a minus exists without a point. Then
                    ' "5" and "0" pass while fewer than two decimals exist, giving "-8.50", and a
                    ' third decimal is refused.
                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                        ' With a minus and a point both present, only digits get through, and only
                        ' until two decimals are there.
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            Else
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                    Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If decimals.Length > 1 Then
                                        e.Handled = True
                                    End If
                                End If
                            End If
                        Else
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If Char.IsNumber(e.KeyChar) = False Then
                                        e.Handled = True
                                    End If
                                End If
                                If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                        Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If decimals.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    End If
                                Else
                                    If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") > 0 Then
                                        Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If decimals.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    Else
                                        ' With a point and no minus, a second "." is refused, and
                                        ' so is a digit once two decimals exist. For example "0.7"
                                        ' takes "5", and "0.75" refuses further digits.
                                        If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar <> "-" Then
                                            Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                            If decimals.Length > 1 Or e.KeyChar = "." Then
                                                e.Handled = True
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "-" Then
                                    e.Handled = True
                                End If
                            End If
                        End If
                    Else
                        ' No point yet: once a minus is present, digits and "." pass. With neither
                        ' sign, "-" also passes, wherever the caret is.
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If Char.IsNumber(e.KeyChar) = False Then
                                    e.Handled = True
                                End If
                            Else
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." Then
                                    e.Handled = True
                                End If
                            End If
                        Else
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." And e.KeyChar <> "-" Then
                                e.Handled = True
                            End If
                        End If
                    End If
                    ' Backspace is allowed again here regardless of the tests above.
                    If e.KeyChar = ControlChars.Back Then
                        e.Handled = False
                    End If
                ElseIf column = 4 Then
                    ' Column 4 takes digits only: "." and "-" got past the grid-wide filter above
                    ' but beep here. No clearing runs for this column, so the text box's own
                    ' typing replaces a selection.
                    If e.KeyChar <> ControlChars.Back And e.KeyChar <> ControlChars.Cr Then
                        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
                            Beep()
                            Beep()
                            e.KeyChar = ""
                        End If
                    End If
                End If
            End If
        ElseIf fuwuliebie = "DataGridViewX6" Then
            ' As for DataGridViewX2, the column comes from the last selected cell, and the clear
            ' below runs only for keys that the column would accept.
            Dim column As Integer
            For Each Cell As DataGridViewCell In CType(DataGridViewX6, DataGridView).SelectedCells
                column = Cell.ColumnIndex
            Next
            ' For example, in column 3 a "." or "-" leaves a fully selected "45" in place, while a
            ' digit or Backspace clears it. Columns other than 2 and 3 clear for any key.
            If (column < 2 Or column > 3 Or (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Or e.KeyChar = ControlChars.Cr Or ((e.KeyChar = "." Or e.KeyChar = "-") And column = 2)) And CType(sender, DataGridViewTextBoxEditingControl).SelectedText.Trim = CType(sender, DataGridViewTextBoxEditingControl).Text Then
                CType(sender, DataGridViewTextBoxEditingControl).Text = ""
            End If
            ' Column 2 runs the same signed two-decimal rule as columns 2, 4 and 6 of
            ' DataGridViewX2, including refusing any further "." once a point exists without a
            ' minus.
            If column = 2 Then
                If e.KeyChar <> ControlChars.Back And e.KeyChar <> ControlChars.Cr And e.KeyChar <> "." And e.KeyChar <> "-" And (e.KeyChar < "0" Or e.KeyChar > "9") Then
                    Beep()
                    Beep()
                    e.KeyChar = ""
                Else
                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            Else
                                ' The enclosing test has already found a minus, so this holds and
                                ' the digit is judged by its decimals alone. For example "-0.7"
                                ' takes "5", and "-0.75" refuses "1".
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                                    Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If decimals.Length > 1 Then
                                        e.Handled = True
                                    End If
                                End If
                            End If
                        Else
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If Char.IsNumber(e.KeyChar) = False Then
                                        e.Handled = True
                                    End If
                                End If
                                If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                        Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If decimals.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    End If
                                Else
                                    If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") > 0 Then
                                        Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If decimals.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    Else
                                        If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar = "." Then
                                            Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                            ' A length is never below zero, so a "." typed after
                                            ' an existing point, with no minus present, is refused
                                            ' here. For example "9." refuses a second ".".
                                            If decimals.Length >= 0 Then
                                                e.Handled = True
                                            End If
                                        Else
                                            ' Any key but "-" then faces the two-decimal limit:
                                            ' "9.9" takes "5", and "9.95" refuses "0".
                                            If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar <> "-" Then
                                                Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                                If decimals.Length > 1 Then
                                                    e.Handled = True
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "-" Then
                                    e.Handled = True
                                End If
                            End If
                        End If
                    Else
                        ' No point yet: digits and "." pass once a minus is present. When neither
                        ' sign is present, "-" passes as well, at any caret position.
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If Char.IsNumber(e.KeyChar) = False Then
                                    e.Handled = True
                                End If
                            Else
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." Then
                                    e.Handled = True
                                End If
                            End If
                        Else
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." And e.KeyChar <> "-" Then
                                e.Handled = True
                            End If
                        End If
                    End If
                    ' Backspace is re-enabled after the column 2 tests, as in every decimal rule
                    ' of this handler.
                    If e.KeyChar = ControlChars.Back Then
                        e.Handled = False
                    End If
                End If
            ElseIf column = 3 Then
                ' Column 3 accepts only digits, Backspace and Enter. "." and "-" beep here, which
                ' is why the clearing above also skipped them for this column.
                If e.KeyChar <> ControlChars.Back And e.KeyChar <> ControlChars.Cr Then
                    If (e.KeyChar < "0" Or e.KeyChar > "9") Then
                        Beep()
                        Beep()
                        e.KeyChar = ""
                    End If
                End If
            End If
        ElseIf fuwuliebie = "DataGridViewX5" Then
            ' As in DataGridViewX3, this filter runs for every column before the column is looked
            ' up, so letters are refused across the whole grid.
            If e.KeyChar <> ControlChars.Back And e.KeyChar <> ControlChars.Cr And e.KeyChar <> "." And e.KeyChar <> "-" And (e.KeyChar < "0" Or e.KeyChar > "9") Then
                Beep()
                Beep()
                e.KeyChar = ""
            Else
                ' As for DataGridViewX3, the column is the last one enumerated from the grid's
                ' SelectedCells. It stays 0 with nothing selected, and then only the filter above
                ' applies.
                Dim column As Integer
                For Each Cell As DataGridViewCell In CType(DataGridViewX5, DataGridView).SelectedCells
                    column = Cell.ColumnIndex
                Next
                ' Column 3 matches DataGridViewX3's column 3 step for step: the cell is cleared
                ' when fully selected, and then the signed two-decimal tests run.
                If column = 3 Then
                    If CType(sender, DataGridViewTextBoxEditingControl).SelectedText.Trim = CType(sender, DataGridViewTextBoxEditingControl).Text Then
                        CType(sender, DataGridViewTextBoxEditingControl).Text = ""
                    End If
                    ' Tracing "12" with "." gives "12." through the no-point tests. A second "."
                    ' is then refused by the point-without-minus test, and "0" and "5" give
                    ' "12.05", after which "1" is refused.
                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                        ' Point and minus both present: only digits pass, and only while fewer
                        ' than two follow the point.
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            Else
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                    Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If decimals.Length > 1 Then
                                        e.Handled = True
                                    End If
                                End If
                            End If
                        Else
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If Char.IsNumber(e.KeyChar) = False Then
                                        e.Handled = True
                                    End If
                                End If
                                If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                        Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If decimals.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    End If
                                Else
                                    If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") > 0 Then
                                        Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If decimals.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    Else
                                        ' The test for a point without a minus, which refuses a
                                        ' repeated "." and a third decimal digit, as in
                                        ' DataGridViewX3.
                                        If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar <> "-" Then
                                            Dim decimals As String = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                            If decimals.Length > 1 Or e.KeyChar = "." Then
                                                e.Handled = True
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "-" Then
                                    e.Handled = True
                                End If
                            End If
                        End If
                    Else
                        ' No point yet: with a minus present, digits and "." pass. With neither
                        ' sign, digits, "." and "-" pass at any caret position.
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If Char.IsNumber(e.KeyChar) = False Then
                                    e.Handled = True
                                End If
                            Else
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." Then
                                    e.Handled = True
                                End If
                            End If
                        Else
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> "." And e.KeyChar <> "-" Then
                                e.Handled = True
                            End If
                        End If
                    End If
                    ' Backspace ends up allowed whatever the checks above set.
                    If e.KeyChar = ControlChars.Back Then
                        e.Handled = False
                    End If
                ElseIf column = 4 Then
                    ' Column 4 is digits only: every other key except Backspace and Enter beeps
                    ' and has its KeyChar overwritten, including "." and "-", which passed the
                    ' grid-wide filter above.
                    If e.KeyChar <> ControlChars.Back And e.KeyChar <> ControlChars.Cr Then
                        If (e.KeyChar < "0" Or e.KeyChar > "9") Then
                            Beep()
                            Beep()
                            e.KeyChar = ""
                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Class
