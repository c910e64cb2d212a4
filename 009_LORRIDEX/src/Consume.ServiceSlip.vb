' Builds the plain-text body of a service slip from the rows of DataGridViewX1, then adds a footer
' with the total count and the service number. Each row prints its name (with unit price if
' present), the count used and a remaining count. Rows whose column 1 is "单项" or whose column 14
' is "已被充值" take the remaining count from taocancongfuMX1 minus taocangoumaicisu. Other rows use
' taocanfuwucisu's Package_table count minus taocanweichongcisu. The helpers read the grid and
' CurrMember at call time, so both must be filled before CreateServerPrnList runs.
Imports MySql.Data.MySqlClient
Imports CallaFen
Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads column 3 as the name, 8 as the count, 12 as the unit price and 2 as the key the helper
    ''' sums match on.
    ''' </summary>
    Public Function CreateServerPrnList()
        Dim rows As DataGridViewRow
        Dim PrnStr As String = ""
        ' Sums column 8 of every processed row, whichever branch printed it; it is printed in the
        ' footer.
        Dim cishu As Double
        ' An exception on any row ends the loop and is reported to the user. The slip still gets
        ' its footer, and the total holds only the rows finished before it.
        Try
            For Each rows In DataGridViewX1.Rows
                If rows.Cells(1).Value.ToString = "单项" Then
                    If rows.Cells(12).Value.ToString <> "" Then
                        ' The combined name-and-price text fits on one line under 15 characters.
                        ' Example: a 2-character name with price "30" gives 2+4+2+2 = 10, so it
                        ' prints whole, with the count line indented 15 spaces below.
                        If Len(rows.Cells(3).Value + "[单价:" + rows.Cells(12).Value.ToString + "元]") < 15 Then
                            PrnStr = PrnStr & vbCrLf & rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]" & vbCrLf & Space(15) & rows.Cells(8).Value & "次" & Space(4) & taocancongfuMX1(CurrMember("MEMBER_ID"), "", rows.Cells(2).Value) - taocangoumaicisu(rows.Cells(2).Value) & "次"
                        Else
                            ' From 15 characters the text splits. Example: a 12-character name
                            ' with price "30" is 20 characters, so Mid prints characters 1–15,
                            ' then the remaining 20-15 = 5 starting at 16.
                            PrnStr = PrnStr & vbCrLf & Mid(rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]", 1, 15) & vbCrLf & Mid(rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]", 16, Len(rows.Cells(3).Value + "[单价:" + rows.Cells(12).Value.ToString + "元]") - 15) & vbCrLf & Space(15) & rows.Cells(8).Value & "次" & Space(4) & taocancongfuMX1(CurrMember("MEMBER_ID"), "", rows.Cells(2).Value) - taocangoumaicisu(rows.Cells(2).Value) & "次"
                        End If
                    Else
                        ' Without a price, only the bare name is measured, and it splits at the
                        ' same 15-character width.
                        If Len(rows.Cells(3).Value) > 15 Then
                            PrnStr = PrnStr & vbCrLf & Mid(rows.Cells(3).Value, 1, 15) + vbCrLf + Mid(rows.Cells(3).Value, 16, Len(rows.Cells(3).Value) - 15) & vbCrLf & Space(15) & rows.Cells(8).Value & "次" & Space(4) & taocancongfuMX1(CurrMember("MEMBER_ID"), "", rows.Cells(2).Value) - taocangoumaicisu(rows.Cells(2).Value) & "次"
                        Else
                            PrnStr = PrnStr & vbCrLf & rows.Cells(3).Value & vbCrLf & Space(15) & rows.Cells(8).Value & "次" & Space(4) & taocancongfuMX1(CurrMember("MEMBER_ID"), "", rows.Cells(2).Value) - taocangoumaicisu(rows.Cells(2).Value) & "次"
                        End If
                    End If
                ElseIf rows.Cells(14).Value.ToString = "已被充值" Then
                    If rows.Cells(12).Value.ToString <> "" Then
                        ' Rows marked "已被充值" use a 14-character split instead of 15 and pass
                        ' column 1 to taocancongfuMX1. Text of 8 characters or fewer keeps the
                        ' count on the same line.
                        If Len(rows.Cells(3).Value + "[单价:" + rows.Cells(12).Value.ToString + "元]") > 8 Then
                            If Len(rows.Cells(3).Value + "[单价:" + rows.Cells(12).Value.ToString + "元]") < 14 Then
                                PrnStr = PrnStr & vbCrLf & rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]" & vbCrLf & Space(15) & rows.Cells(8).Value & "次" & Space(4) & taocancongfuMX1(CurrMember("MEMBER_ID"), rows.Cells(1).Value.ToString, rows.Cells(2).Value) - taocangoumaicisu(rows.Cells(2).Value) & "次"
                            Else
                                PrnStr = PrnStr & vbCrLf & Mid(rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]", 1, 14) & vbCrLf & Mid(rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]", 15, Len(rows.Cells(3).Value + "[单价:" + rows.Cells(12).Value.ToString + "元]") - 14) & vbCrLf & Space(15) & rows.Cells(8).Value & "次" & Space(4) & taocancongfuMX1(CurrMember("MEMBER_ID"), rows.Cells(1).Value.ToString, rows.Cells(2).Value) - taocangoumaicisu(rows.Cells(2).Value) & "次"
                            End If
                        Else
                            ' At 8 characters or fewer, two spaces separate the text from the
                            ' count on one line.
                            PrnStr = PrnStr & vbCrLf & rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]" & Space(2) & rows.Cells(8).Value & "次" & Space(4) & taocancongfuMX1(CurrMember("MEMBER_ID"), rows.Cells(1).Value.ToString, rows.Cells(2).Value) - taocangoumaicisu(rows.Cells(2).Value) & "次"
                        End If
                    Else
                        ' A bare name over 12 characters goes on its own line. Otherwise the count
                        ' follows after four spaces.
                        If Len(rows.Cells(3).Value) > 12 Then
                            PrnStr = PrnStr & vbCrLf & rows.Cells(3).Value & vbCrLf & Space(15) & rows.Cells(8).Value & "次" & Space(5) & taocancongfuMX1(CurrMember("MEMBER_ID"), rows.Cells(1).Value.ToString, rows.Cells(2).Value) - taocangoumaicisu(rows.Cells(2).Value) & "次"
                        Else
                            PrnStr = PrnStr & vbCrLf & rows.Cells(3).Value & Space(4) & rows.Cells(8).Value & "次" & Space(2) & taocancongfuMX1(CurrMember("MEMBER_ID"), rows.Cells(1).Value.ToString, rows.Cells(2).Value) - taocangoumaicisu(rows.Cells(2).Value) & "次"
                        End If
                    End If
                Else
                    ' Column 0 goes in as the group id and column 1 as the recharge
                    ' classification. A non-numeric column 0 yields 0 here.
                    Dim Num1 As Integer = taocanfuwucisu(CurrMember("MEMBER_ID"), rows.Cells(0).Value.ToString, rows.Cells(1).Value.ToString)
                    If rows.Cells(12).Value.ToString <> "" Then
                        ' Uses the same 8 and 15 limits as the "单项" wrap, but subtracts the grid's
                        ' "未充值" count from Num1.
                        If Len(rows.Cells(3).Value + "[单价:" + rows.Cells(12).Value.ToString + "元]") > 8 Then
                            If Len(rows.Cells(3).Value + "[单价:" + rows.Cells(12).Value.ToString + "元]") < 15 Then
                                PrnStr = PrnStr & vbCrLf & rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]" & vbCrLf & Space(15) & rows.Cells(8).Value & "次" & Space(4) & Num1 - taocanweichongcisu(rows.Cells(2).Value) & "次"
                            Else
                                PrnStr = PrnStr & vbCrLf & Mid(rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]", 1, 15) & vbCrLf & Mid(rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]", 16, Len(rows.Cells(3).Value + "[单价:" + rows.Cells(12).Value.ToString + "元]") - 15) & vbCrLf & Space(15) & rows.Cells(8).Value & "次" & Space(4) & Num1 - taocanweichongcisu(rows.Cells(2).Value) & "次"
                            End If
                        Else
                            PrnStr = PrnStr & vbCrLf & rows.Cells(3).Value & "[单价:" & rows.Cells(12).Value & "元]" & Space(2) & rows.Cells(8).Value & "次" & Space(4) & Num1 - taocanweichongcisu(rows.Cells(2).Value) & "次"
                        End If
                    Else
                        If Len(rows.Cells(3).Value) > 12 Then
                            PrnStr = PrnStr & vbCrLf & rows.Cells(3).Value & vbCrLf & Space(15) & rows.Cells(8).Value & "次" & Space(5) & Num1 - taocanweichongcisu(rows.Cells(2).Value) & "次"
                        Else
                            PrnStr = PrnStr & vbCrLf & rows.Cells(3).Value & Space(4) & rows.Cells(8).Value & "次" & Space(2) & Num1 - taocanweichongcisu(rows.Cells(2).Value) & "次"
                        End If
                    End If
                End If
                ' CDbl throws on an empty or non-numeric count, which ends the loop through the
                ' Catch.
                cishu = cishu + CDbl(rows.Cells(8).Value)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The footer is appended even when the loop failed, so a partial slip is still returned.
        PrnStr = PrnStr & vbCrLf & "----------------------"
        PrnStr = PrnStr & vbCrLf & "合计：" & cishu & " 次" & vbCrLf
        ' Service_No2.Text is taken as-is; an empty box prints an empty number.
        PrnStr = PrnStr & "服务单号：" & Service_No2.Text & vbCrLf
        Return PrnStr
    End Function
    ''' <summary>
    ''' Sums column 8 over all grid rows whose column 2 equals minchen, including the row being
    ''' printed. Returns 0 when none match.
    ''' </summary>
    Public Function taocangoumaicisu(ByVal minchen As String) As Integer
        Dim rows As DataGridViewRow
        Dim num As Integer = 0
        For Each rows In DataGridViewX1.Rows
            If minchen = rows.Cells(2).Value Then
                num = num + rows.Cells(8).Value
            End If
        Next
        Return num
    End Function
    ''' <summary>
    ''' Like taocangoumaicisu, but counts only rows whose column 14 is "未充值".
    ''' </summary>
    Public Function taocanweichongcisu(ByVal minchen As String) As Integer
        Dim rows As DataGridViewRow
        Dim num As Integer = 0
        For Each rows In DataGridViewX1.Rows
            If minchen = rows.Cells(2).Value And rows.Cells(14).Value = "未充值" Then
                num = num + rows.Cells(8).Value
            End If
        Next
        Return num
    End Function
    ''' <summary>
    ''' Looks up the member's package count for one product group and classification, returning 0
    ''' when none is found.
    ''' </summary>
    Public Function taocanfuwucisu(ByVal huiyuanIDhao As Integer, ByVal leibieID As String, ByVal feil As String) As Integer
        Dim Package_table As New CallaFen.CallaFen(MK.OleConn, "Package_table")
        Dim dt As New DataTable
        Dim value As Integer
        ' value is still 0 here. The id is later placed unquoted in the filter, so non-numeric ids
        ' stop before the query.
        If Not IsNumeric(leibieID) Then Return value
        ' Single quotes in the classification are doubled so the value stays inside its quoted
        ' literal.
        dt = Package_table.Find("", "Member_ID='" & huiyuanIDhao & "'and PRODUCT_GROUP_ID=" & leibieID & " And Recharge_classification ='" & Replace(feil, "'", "''") & "'", "")
        If dt.Rows.Count > 0 Then
            ' Only the first matching row is read; any further matches are ignored.
            value = dt.Rows(0)("Package_number_of")
        End If
        Return value
    End Function

End Class
