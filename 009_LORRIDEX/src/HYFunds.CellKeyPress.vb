' Filters the characters typed into grid cells on the HYFunds control while a cell is being
' edited, so that each numeric column accepts only the number form it allows. The field fuwuliebie
' names the grid being edited and picks the branch. For every grid except X4, the column comes
' from the last cell in that grid's SelectedCells. Signed columns take an optional minus and at
' most two digits after a point, judged on the editor's whole current text, while count columns
' take whole digits only. A wholly selected value is emptied before the tests so that typing
' replaces it, and grids X2 and X6 put the value back when the key is then refused.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class HYFunds
    Inherits UserControl

#Region "充值函数"

    ''' <summary>
    ''' Handles a KeyPress from a grid cell's text editor; sender must be a
    ''' DataGridViewTextBoxEditingControl, since every branch casts it. A key is refused in one of
    ''' two ways: the first gates beep twice and replace e.KeyChar with ChrW(0), while the finer
    ''' tests set e.Handled to True. If fuwuliebie matches none of the five grid names, the method
    ''' changes nothing and every key passes.
    ''' </summary>
    Private Sub Cells_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' Receives the text between the first point and the next one, which is the decimal part
        ' whose length caps input at two decimals.
        Dim glishuzu As String
        ' Only the X2 branch sets this. It starts at 0 and stays 0 when no cell is selected, and 0
        ' is a column no X2 case handles, so then only the clear and restore steps run.
        Dim columnIndex As Integer

        ' X4 looks up no column, so every column gets the same rule: a signed number with at most
        ' two digits after the point.
        If fuwuliebie = "DataGridViewX4" Then '对min和max只能输入正数和负数的控制
            ' First gate: anything other than Backspace, Enter (13), '.' (46), '-' (45) or '0' to
            ' '9' is refused here, for example 'a' or a space. Because only these keys reach the
            ' tests below, Char.IsNumber there is true just for the digits 0 to 9.
            If (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(13)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(46)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(45)) And (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) Then
                Microsoft.VisualBasic.Beep()
                Microsoft.VisualBasic.Beep()
                e.KeyChar = Microsoft.VisualBasic.ChrW(0)
            Else

                ' When the whole value is selected it is emptied first, so the tests judge the
                ' text the key will replace. For example, with "1.25" fully selected, typing '7'
                ' empties the text, the no-point test passes '7', and the cell reads "7". Left
                ' uncleared, "1.25" already has two decimals and the digit would be refused. Only
                ' the selection is trimmed, so a value with outer spaces is not cleared.
                If CType(sender, DataGridViewTextBoxEditingControl).SelectedText.Trim() = CType(sender, DataGridViewTextBoxEditingControl).Text Then
                    CType(sender, DataGridViewTextBoxEditingControl).Text = ""
                End If

                ' Splitting on '.' gives two or more parts exactly when the trimmed text holds a
                ' point; for example "-3.14" gives "-3" and "14". These tests read the whole
                ' current text and never the caret, so once a limit is reached the key is refused
                ' wherever it would be inserted.
                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then

                    ' With both a point and a minus present, only digits pass, and only while the
                    ' decimal part has fewer than two digits. For example, "-3.1" takes '4' to
                    ' make "-3.14", after which every further digit is refused, even one typed
                    ' before the point. Backspace is let through again at the end.
                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                        If Char.IsNumber(e.KeyChar) = False Then
                            e.Handled = True
                        Else
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                ' The decimal part's length is measured before the key is added,
                                ' so a length of 1 still admits one more digit.
                                glishuzu = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                If glishuzu.Length > 1 Then
                                    e.Handled = True
                                End If
                            End If
                        End If

                    Else '被.分完以后没有-

                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                If Char.IsNumber(e.KeyChar) = False Then
                                    e.Handled = True
                                End If
                            End If

                            If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then

                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                    glishuzu = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If glishuzu.Length > 1 Then
                                        e.Handled = True
                                    End If
                                End If

                            Else

                                If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") > 0 Then

                                    glishuzu = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If glishuzu.Length > 1 Then
                                        e.Handled = True
                                    End If

                                ElseIf InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar <> "-" Then
                                    glishuzu = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If glishuzu.Length > 1 Or e.KeyChar = "." Then
                                        e.Handled = True
                                    End If

                                End If
                            End If
                        Else

                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(45) Then '减号
                                e.Handled = True
                            End If

                        End If
                    End If
                Else
                    ' With no point in the text, a minus already present means only digits and one
                    ' point may follow.
                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            End If
                        Else
                            ' For example, "-12" takes '.' to give "-12.", after which the pointed
                            ' branch above applies. A second '-' is refused here, so the text
                            ' keeps one minus.
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) Then

                                e.Handled = True
                            End If
                        End If
                    Else
                        ' The text holds neither a point nor a minus, so digits and '.' pass, and
                        ' '-' passes only at the start.
                        If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(45) Or CType(sender, DataGridViewTextBoxEditingControl).SelectionStart > 0) Then
                            ' SelectionStart is the caret index, 0 before the first character. On
                            ' "12" with the caret at the start, '-' gives "-12"; with the caret
                            ' after '1', the minus is refused.
                            e.Handled = True
                        End If
                    End If
                End If
                ' Backspace is not a digit, so tests such as the point-and-minus one mark it
                ' handled. Clearing e.Handled last keeps deleting possible in every state, for
                ' example shortening "-3.14".
                If e.KeyChar = ControlChars.Back Then
                    e.Handled = False
                End If
            End If
        ElseIf fuwuliebie = "DataGridViewX2" Then

            ' Holds the decimal part for X2's columns, as glishuzu does for X4.
            Dim glishuzuDataGridViewX2 As String

            ' The column comes from the last cell the SelectedCells enumeration yields; when one
            ' cell is selected, it is that cell's column.
            For Each c As DataGridViewCell In Me.DataGridViewX2.SelectedCells()
                columnIndex = c.ColumnIndex
            Next

            ' Here the whole-value clear runs for every column and before the key is checked. A
            ' Backspace therefore empties a fully selected cell; a refused key gets the value back.
            Dim yuanwenbenDataGridViewX2 As String = CType(sender, DataGridViewTextBoxEditingControl).Text
            If CType(sender, DataGridViewTextBoxEditingControl).SelectedText.Trim() = CType(sender, DataGridViewTextBoxEditingControl).Text Then
                CType(sender, DataGridViewTextBoxEditingControl).Text = ""
            End If

            ' Columns 2, 4 and 6 take signed numbers with at most two decimals. The tests match
            ' X4's with two differences: a second point is refused by its own test, and while the
            ' text holds neither point nor minus a '-' passes wherever the caret is.
            If columnIndex = 2 Or columnIndex = 4 Or columnIndex = 6 Then
                ' This is the same first gate as in X4. A key refused here leaves KeyChar as
                ' ChrW(0), which the restore step at the end of this branch detects.
                If (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(13)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(46)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(45)) And (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) Then
                    Microsoft.VisualBasic.Beep()
                    Microsoft.VisualBasic.Beep()
                    e.KeyChar = Microsoft.VisualBasic.ChrW(0)
                Else

                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then

                        ' With a point and a minus present, only digits pass, capped at two
                        ' decimals. For example, "-0.5" takes '5', and "-0.55" then refuses more.
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            Else
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                    glishuzuDataGridViewX2 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If glishuzuDataGridViewX2.Length > 1 Then
                                        e.Handled = True
                                    End If
                                End If
                            End If

                        Else '被.分完以后没有-

                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If Char.IsNumber(e.KeyChar) = False Then
                                        e.Handled = True
                                    End If
                                End If

                                If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then

                                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                        glishuzuDataGridViewX2 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX2.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    End If

                                Else

                                    If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") > 0 Then

                                        glishuzuDataGridViewX2 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX2.Length > 1 Then
                                            e.Handled = True
                                        End If

                                    ElseIf InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar = "." Then

                                        glishuzuDataGridViewX2 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX2.Length >= 0 Then
                                            e.Handled = True
                                        End If

                                    ElseIf InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar <> "-" Then
                                        glishuzuDataGridViewX2 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX2.Length > 1 Then
                                            e.Handled = True
                                        End If

                                    End If
                                End If
                            Else

                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(45) Then '减号
                                    e.Handled = True
                                End If

                            End If
                        End If
                    Else
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If Char.IsNumber(e.KeyChar) = False Then
                                    e.Handled = True
                                End If
                            Else
                                ' With a minus but no point, digits and one point pass; for
                                ' example "-7" takes '.' to give "-7.".
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) Then

                                    e.Handled = True
                                End If
                            End If
                        Else
                            ' With neither point nor minus, digits, '.' and '-' all pass, so an
                            ' emptied cell takes '-' or '.' as its first character.
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) And e.KeyChar <> Microsoft.VisualBasic.ChrW(45) Then
                                e.Handled = True
                            End If
                        End If
                    End If
                    ' Backspace is let through last, as in X4, so the tests above cannot block
                    ' deleting.
                    If e.KeyChar = ControlChars.Back Then
                        e.Handled = False
                    End If
                End If
            ElseIf columnIndex = 3 Then
                If (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(13)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(46)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(45)) And (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) Then
                    Microsoft.VisualBasic.Beep()
                    Microsoft.VisualBasic.Beep()
                    e.KeyChar = Microsoft.VisualBasic.ChrW(0)
                Else
                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                        If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                glishuzuDataGridViewX2 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                ' Once the decimal part has started, a key is refused if that part
                                ' holds two digits or the key is a second point. For example,
                                ' "4.2" takes '5' to give "4.25", which then refuses '6'.
                                If glishuzuDataGridViewX2 <> "" Then

                                    If glishuzuDataGridViewX2.Length > 1 Or e.KeyChar = "." Then
                                        e.Handled = True
                                    End If

                                ElseIf glishuzuDataGridViewX2 = "" And e.KeyChar = "." Then
                                    e.Handled = True
                                End If
                            End If
                        End If
                    Else
                        ' With no point yet, only digits and one point pass; for example "40"
                        ' takes '.' but refuses '-'.
                        If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) Then
                            e.Handled = True
                        End If
                    End If
                    If e.KeyChar = ControlChars.Back Then
                        e.Handled = False
                    End If

                End If
            ElseIf columnIndex = 5 Then '赠送积分只能输入0-9的数字,并且还不能输入-号
                If (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(13)) And (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) Then
                    Microsoft.VisualBasic.Beep()
                    Microsoft.VisualBasic.Beep()
                    ' Only KeyChar is changed here and e.Handled stays False; the restore test
                    ' below still catches the refusal through the ChrW(0) value.
                    e.KeyChar = Microsoft.VisualBasic.ChrW(0)
                End If

            End If


            ' Restore step: if the key was refused and the text no longer equals the snapshot, the
            ' value emptied by the whole-value clear is written back and selected again, so the
            ' next key again replaces it. For example, with "12.50" fully selected in column 2,
            ' pressing 'x' empties the text, the key is refused, and "12.50" comes back. When
            ' nothing was cleared, the text equals the snapshot and is left as it is.
            If (e.Handled Or e.KeyChar = Microsoft.VisualBasic.ChrW(0)) And CType(sender, DataGridViewTextBoxEditingControl).Text <> yuanwenbenDataGridViewX2 Then
                CType(sender, DataGridViewTextBoxEditingControl).Text = yuanwenbenDataGridViewX2
                CType(sender, DataGridViewTextBoxEditingControl).SelectAll()
            End If

        ElseIf fuwuliebie = "DataGridViewX3" Then

            ' Column index for X3; it is read only after the first gate.
            Dim columnIndexDataGridViewX3 As Integer
            Dim glishuzuDataGridViewX3 As String

            ' This gate runs before the column is known, so letters and other symbols are refused
            ' in every X3 column, not only in columns 3 and 4.
            If (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(13)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(46)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(45)) And (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) Then
                Microsoft.VisualBasic.Beep()
                Microsoft.VisualBasic.Beep()
                e.KeyChar = Microsoft.VisualBasic.ChrW(0)
            Else

                ' As in X2, the last selected cell gives the column. With none selected it stays
                ' 0, and only the gate above applies.
                For Each c As DataGridViewCell In Me.DataGridViewX3.SelectedCells()
                    columnIndexDataGridViewX3 = c.ColumnIndex
                Next

                ' Column 3 takes a signed number with at most two decimals. In X3 the whole-value
                ' clear happens only in this column, and while the text holds neither point nor
                ' minus a '-' passes at any caret position.
                If columnIndexDataGridViewX3 = 3 Then


                    If CType(sender, DataGridViewTextBoxEditingControl).SelectedText.Trim() = CType(sender, DataGridViewTextBoxEditingControl).Text Then
                        CType(sender, DataGridViewTextBoxEditingControl).Text = ""
                    End If

                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then

                        ' With a point and a minus present, only digits pass, capped at two
                        ' decimals, for example "-1.2" takes '5' and "-1.25" refuses more.
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            Else
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                    glishuzuDataGridViewX3 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If glishuzuDataGridViewX3.Length > 1 Then
                                        e.Handled = True
                                    End If
                                End If
                            End If

                        Else '被.分完以后没有-

                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If Char.IsNumber(e.KeyChar) = False Then
                                        e.Handled = True
                                    End If
                                End If

                                If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then

                                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                        glishuzuDataGridViewX3 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)

                                        If glishuzuDataGridViewX3.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    End If

                                Else

                                    If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") > 0 Then
                                        glishuzuDataGridViewX3 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX3.Length > 1 Then
                                            e.Handled = True
                                        End If

                                    ElseIf InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar <> "-" Then

                                        ' With a point and no minus, a key other than '-' is
                                        ' refused at two decimals or as a second point. For
                                        ' example, "0.7" takes '5' but refuses '.'.
                                        glishuzuDataGridViewX3 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX3.Length > 1 Or e.KeyChar = "." Then
                                            e.Handled = True
                                        End If
                                    End If
                                End If
                            Else

                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(45) Then '减号
                                    e.Handled = True
                                End If

                            End If
                        End If
                    Else
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If Char.IsNumber(e.KeyChar) = False Then
                                    e.Handled = True
                                End If
                            Else
                                ' With a minus but no point, digits and one point pass; for
                                ' example "-4" takes '.'.
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) Then

                                    e.Handled = True
                                End If
                            End If
                        Else
                            ' With neither point nor minus, digits, '.' and '-' all pass.
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) And e.KeyChar <> Microsoft.VisualBasic.ChrW(45) Then
                                e.Handled = True
                            End If
                        End If
                    End If
                    ' Backspace is re-enabled last so the tests above cannot block it.
                    If e.KeyChar = ControlChars.Back Then
                        e.Handled = False
                    End If
                ElseIf columnIndexDataGridViewX3 = 4 Then

                    ' Column 4 takes whole digits only. The '.' and '-' that the outer gate let
                    ' through are refused here with two beeps; for example "12" takes '3' but not
                    ' '.'.
                    If (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(13)) And (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) Then
                        Microsoft.VisualBasic.Beep()
                        Microsoft.VisualBasic.Beep()
                        e.KeyChar = Microsoft.VisualBasic.ChrW(0)
                    End If
                End If
            End If

        ElseIf fuwuliebie = "DataGridViewX6" Then

            ' Column index for X6; it stays 0 when no cell is selected, which matches neither
            ' handled column.
            Dim columnIndexDataGridViewX6 As Integer
            Dim glishuzuDataGridViewX6 As String

            ' The last selected cell gives the column, as in X2.
            For Each c As DataGridViewCell In Me.DataGridViewX6.SelectedCells()
                columnIndexDataGridViewX6 = c.ColumnIndex
            Next


            ' As in DataGridViewX2, this clear runs for every column and before the key is
            ' checked, and a refused key gets the value back below.
            Dim yuanwenbenDataGridViewX6 As String = CType(sender, DataGridViewTextBoxEditingControl).Text
            If CType(sender, DataGridViewTextBoxEditingControl).SelectedText.Trim() = CType(sender, DataGridViewTextBoxEditingControl).Text Then
                CType(sender, DataGridViewTextBoxEditingControl).Text = ""
            End If


            ' Column 2 follows the same signed two-decimal tests as X2's columns 2, 4 and 6,
            ' including the separate refusal of a second point.
            If columnIndexDataGridViewX6 = 2 Then

                ' This is the same first gate; the ChrW(0) it sets is what the restore step at the
                ' end of this branch looks for.
                If (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(13)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(46)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(45)) And (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) Then
                    Microsoft.VisualBasic.Beep()
                    Microsoft.VisualBasic.Beep()
                    e.KeyChar = Microsoft.VisualBasic.ChrW(0)
                Else

                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then

                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            Else
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                    glishuzuDataGridViewX6 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If glishuzuDataGridViewX6.Length > 1 Then
                                        e.Handled = True
                                    End If
                                End If
                            End If

                        Else '被.分完以后没有-

                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If Char.IsNumber(e.KeyChar) = False Then
                                        e.Handled = True
                                    End If
                                End If

                                If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then

                                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                        glishuzuDataGridViewX6 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX6.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    End If

                                Else

                                    If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") > 0 Then

                                        glishuzuDataGridViewX6 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX6.Length > 1 Then
                                            e.Handled = True
                                        End If

                                    ElseIf InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar = "." Then

                                        ' With a point, no minus and a '.' key, any second point
                                        ' is refused; for example "9." refuses '.'.
                                        glishuzuDataGridViewX6 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX6.Length >= 0 Then
                                            e.Handled = True
                                        End If

                                    ElseIf InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar <> "-" Then

                                        ' Digits stop at two decimals; for example "9.99" refuses
                                        ' another digit.
                                        glishuzuDataGridViewX6 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX6.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    End If
                                End If
                            Else

                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(45) Then '减号
                                    e.Handled = True
                                End If

                            End If
                        End If
                    Else
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If Char.IsNumber(e.KeyChar) = False Then
                                    e.Handled = True
                                End If
                            Else
                                ' With a minus but no point, digits and one point pass; for
                                ' example "-3" takes '.' to give "-3.".
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) Then

                                    e.Handled = True
                                End If
                            End If
                        Else
                            ' With neither point nor minus, digits, '.' and '-' pass, so an
                            ' emptied cell takes '-' as its first character.
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) And e.KeyChar <> Microsoft.VisualBasic.ChrW(45) Then
                                e.Handled = True
                            End If
                        End If
                    End If
                    ' Backspace is re-enabled last, as in the other signed columns.
                    If e.KeyChar = ControlChars.Back Then
                        e.Handled = False
                    End If
                End If

            ElseIf columnIndexDataGridViewX6 = 3 Then
                ' Column 3 of X6 takes whole digits only; '.' and '-' are refused here with two
                ' beeps.
                If (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(13)) And (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) Then
                    Microsoft.VisualBasic.Beep()
                    Microsoft.VisualBasic.Beep()
                    e.KeyChar = Microsoft.VisualBasic.ChrW(0)
                End If
            End If

            ' Restore step as in X2: a key refused after the clear puts the snapshot back and
            ' selects it all. For example, with "30" fully selected in column 3, pressing '.'
            ' empties the text, is refused, and leaves "30" again.
            If (e.Handled Or e.KeyChar = Microsoft.VisualBasic.ChrW(0)) And CType(sender, DataGridViewTextBoxEditingControl).Text <> yuanwenbenDataGridViewX6 Then
                CType(sender, DataGridViewTextBoxEditingControl).Text = yuanwenbenDataGridViewX6
                CType(sender, DataGridViewTextBoxEditingControl).SelectAll()
            End If

        ElseIf fuwuliebie = "DataGridViewX5" Then

            ' Column index for X5; it is read only after the first gate.
            Dim columnIndexDataGridViewX5 As Integer
            Dim glishuzuDataGridViewX5 As String

            ' As in X3, the gate runs before the column is known, so every X5 column accepts only
            ' digits, '.', '-', Backspace and Enter.
            If (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(13)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(46)) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(45)) And (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) Then
                Microsoft.VisualBasic.Beep()
                Microsoft.VisualBasic.Beep()
                e.KeyChar = Microsoft.VisualBasic.ChrW(0)
            Else

                ' The last selected cell gives the column; with none selected it stays 0 and only
                ' the gate applies.
                For Each c As DataGridViewCell In Me.DataGridViewX5.SelectedCells()
                    columnIndexDataGridViewX5 = c.ColumnIndex
                Next


                ' Column 3 takes a signed number with at most two decimals. The tests match X4's,
                ' except that while the text holds neither point nor minus a '-' passes at any
                ' caret position.
                If columnIndexDataGridViewX5 = 3 Then
                    ' This whole-value clear runs only in this column. For example, "5.75" fully
                    ' selected followed by '1' yields "1", because the emptied text passes the
                    ' digit.
                    If CType(sender, DataGridViewTextBoxEditingControl).SelectedText.Trim() = CType(sender, DataGridViewTextBoxEditingControl).Text Then
                        CType(sender, DataGridViewTextBoxEditingControl).Text = ""
                    End If


                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then

                        ' With a point and a minus present, only digits pass, capped at two
                        ' decimals.
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            Else
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                    glishuzuDataGridViewX5 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                    If glishuzuDataGridViewX5.Length > 1 Then
                                        e.Handled = True
                                    End If
                                End If
                            End If

                        Else '被.分完以后没有-

                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then
                                    If Char.IsNumber(e.KeyChar) = False Then
                                        e.Handled = True
                                    End If
                                End If

                                If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(0) = "-" Then

                                    If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                        glishuzuDataGridViewX5 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX5.Length > 1 Then
                                            e.Handled = True
                                        End If
                                    End If

                                Else

                                    If InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") > 0 Then

                                        glishuzuDataGridViewX5 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX5.Length > 1 Then
                                            e.Handled = True
                                        End If

                                    ElseIf InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, ".") > 0 And InStr(CType(sender, DataGridViewTextBoxEditingControl).Text, "-") <= 0 And e.KeyChar <> "-" Then

                                        ' With a point and no minus, a key other than '-' is
                                        ' refused at two decimals or as a second point; for
                                        ' example "1.05" refuses '3'.
                                        glishuzuDataGridViewX5 = CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".")(1)
                                        If glishuzuDataGridViewX5.Length > 1 Or e.KeyChar = "." Then
                                            e.Handled = True
                                        End If

                                    End If
                                End If
                            Else

                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(45) Then '减号
                                    e.Handled = True
                                End If

                            End If
                        End If
                    Else
                        If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split("-").Length >= 2 Then
                            If CType(sender, DataGridViewTextBoxEditingControl).Text.Trim.Split(".").Length >= 2 Then
                                If Char.IsNumber(e.KeyChar) = False Then
                                    e.Handled = True
                                End If
                            Else
                                ' With a minus but no point, digits and one point pass.
                                If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) Then

                                    e.Handled = True
                                End If
                            End If
                        Else
                            ' With neither point nor minus, digits, '.' and '-' all pass.
                            If Char.IsNumber(e.KeyChar) = False And e.KeyChar <> Microsoft.VisualBasic.ChrW(46) And e.KeyChar <> Microsoft.VisualBasic.ChrW(45) Then
                                e.Handled = True
                            End If
                        End If
                    End If
                    ' Backspace is re-enabled last so deleting stays possible in every state.
                    If e.KeyChar = ControlChars.Back Then
                        e.Handled = False
                    End If

                ElseIf columnIndexDataGridViewX5 = 4 Then

                    ' Column 4 takes whole digits only. This column has no clear or restore step,
                    ' so a refused key just beeps and the cell text is left as it was.
                    If (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> Microsoft.VisualBasic.ChrW(13)) And (e.KeyChar < Microsoft.VisualBasic.ChrW(48) Or e.KeyChar > Microsoft.VisualBasic.ChrW(57)) Then
                        Microsoft.VisualBasic.Beep()
                        Microsoft.VisualBasic.Beep()
                        e.KeyChar = Microsoft.VisualBasic.ChrW(0)
                    End If
                End If
            End If

        End If

    End Sub


#End Region

End Class
