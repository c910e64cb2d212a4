' Builds the plain-text service slip for the current member from the rows of DataGridViewX1 and
' totals the service counts. CreateServerPrnList walks every row and picks a layout by row type.
' The types are single items ("单项"), rows already recharged ("已被充值") and all other package rows.
' Each line shows the name, an optional unit price, the count and a remaining-count figure. That
' figure comes from the helper functions below: two of them re-scan the same grid and one reads
' Package_table, so the grid must be filled before the slip is built.
Partial Public Class Consume1
    Inherits Form

    Function CreateServerPrnList() As Object
        Dim Num As Double
        Dim Stmp As String = ""
        ' An exception inside the loop is reported to the user. The rows already added and their total stay,
        ' and the footer is still appended.
        Try
            Dim M As DataGridViewRow
            For Each M In DataGridViewX1.Rows
                If M.IsNewRow Then Continue For
                ' Column 3 holds the name, 12 the unit price (blank means none), 8 the count, and
                ' 2 is the key the helpers match on.
                If M.Cells(1).Value.ToString = "单项" Then
                    If M.Cells(12).Value.ToString <> "" Then
                        ' Name plus price tag is split at 15 characters. Example: a 10-character
                        ' name with "[单价:25元]" gives 18 characters, so the first 15 go on one line
                        ' and Mid(..., 16, 3) puts the last 3 on the next.
                        If Len(M.Cells(3).Value + "[单价:" + M.Cells(12).Value.ToString + "元]") < 15 Then
                            ' The remaining figure is the taocancongfuMX1 result minus every grid
                            ' count for the same column-2 key; here an empty string is passed
                            ' where the recharged branch passes column 1.
                            Stmp = Stmp + vbCrLf & M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]" & vbCrLf & Space(15) & M.Cells(8).Value & "次" & Space(4) & (taocancongfuMX1(CurrMember("MEMBER_ID"), "", M.Cells(2).Value) - taocangoumaicisu(M.Cells(2).Value)) & "次"
                        Else
                            Stmp = Stmp + vbCrLf + Mid((M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]"), 1, 15) + vbCrLf + Mid((M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]"), 16, Len(M.Cells(3).Value + "[单价:" + M.Cells(12).Value.ToString + "元]") - 15) + vbCrLf + Space(15) & M.Cells(8).Value & "次" & Space(4) & (taocancongfuMX1(CurrMember("MEMBER_ID"), "", M.Cells(2).Value) - taocangoumaicisu(M.Cells(2).Value)) & "次"
                        End If
                    ElseIf Len(M.Cells(3).Value) > 15 Then
                        ' Without a price, only names longer than 15 characters are split; the
                        ' count line is always indented by 15 spaces.
                        Stmp = Stmp + vbCrLf + Mid(M.Cells(3).Value, 1, 15) + vbCrLf + Mid(M.Cells(3).Value, 16, Len(M.Cells(3).Value) - 15) + vbCrLf + Space(15) & M.Cells(8).Value & "次" & Space(4) & (taocancongfuMX1(CurrMember("MEMBER_ID"), "", M.Cells(2).Value) - taocangoumaicisu(M.Cells(2).Value)) & "次"
                    Else
                        Stmp = Stmp + vbCrLf & M.Cells(3).Value & vbCrLf & Space(15) & M.Cells(8).Value & "次" & Space(4) & (taocancongfuMX1(CurrMember("MEMBER_ID"), "", M.Cells(2).Value) - taocangoumaicisu(M.Cells(2).Value)) & "次"
                    End If
                ElseIf M.Cells(14).Value.ToString = "已被充值" Then
                    If M.Cells(12).Value.ToString <> "" Then
                        ' Recharged rows use a split width of 14 instead of 15; when name plus
                        ' price is 8 characters or fewer, the count stays on the same line.
                        If Len(M.Cells(3).Value + "[单价:" + M.Cells(12).Value.ToString + "元]") > 8 Then
                            If Len(M.Cells(3).Value + "[单价:" + M.Cells(12).Value.ToString + "元]") < 14 Then
                                Stmp = Stmp + vbCrLf & M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]" & vbCrLf & Space(15) & M.Cells(8).Value & "次" & Space(4) & (taocancongfuMX1(CurrMember("MEMBER_ID"), M.Cells(1).Value.ToString, M.Cells(2).Value) - taocangoumaicisu(M.Cells(2).Value)) & "次"
                            Else
                                Stmp = Stmp + vbCrLf + Mid((M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]"), 1, 14) + vbCrLf + Mid((M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]"), 15, Len(M.Cells(3).Value + "[单价:" + M.Cells(12).Value.ToString + "元]") - 14) + vbCrLf + Space(15) & M.Cells(8).Value & "次" & Space(4) & (taocancongfuMX1(CurrMember("MEMBER_ID"), M.Cells(1).Value.ToString, M.Cells(2).Value) - taocangoumaicisu(M.Cells(2).Value)) & "次"
                            End If
                        Else
                            Stmp = Stmp + vbCrLf & M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]" & Space(2) & M.Cells(8).Value & "次" & Space(4) & (taocancongfuMX1(CurrMember("MEMBER_ID"), M.Cells(1).Value.ToString, M.Cells(2).Value) - taocangoumaicisu(M.Cells(2).Value)) & "次"
                        End If
                    ElseIf Len(M.Cells(3).Value) > 12 Then
                        Stmp = Stmp + vbCrLf & M.Cells(3).Value & vbCrLf & Space(15) & M.Cells(8).Value & "次" & Space(5) & (taocancongfuMX1(CurrMember("MEMBER_ID"), M.Cells(1).Value.ToString, M.Cells(2).Value) - taocangoumaicisu(M.Cells(2).Value)) & "次"
                    Else
                        Stmp = Stmp + vbCrLf & M.Cells(3).Value & Space(4) & M.Cells(8).Value & "次" & Space(2) & (taocancongfuMX1(CurrMember("MEMBER_ID"), M.Cells(1).Value.ToString, M.Cells(2).Value) - taocangoumaicisu(M.Cells(2).Value)) & "次"
                    End If
                Else
                    ' The package count for this member, column-0 group and column-1 class comes
                    ' from Package_table; it is 0 when no package matches.
                    Dim S1 As Integer = taocanfuwucisu(CurrMember("MEMBER_ID"), M.Cells(0).Value.ToString, M.Cells(1).Value.ToString)
                    If M.Cells(12).Value.ToString <> "" Then
                        If Len(M.Cells(3).Value + "[单价:" + M.Cells(12).Value.ToString + "元]") > 8 Then
                            If Len(M.Cells(3).Value + "[单价:" + M.Cells(12).Value.ToString + "元]") < 15 Then
                                ' The remaining figure here subtracts only the counts of matching
                                ' rows marked "未充值", not all matching rows.
                                Stmp = Stmp + vbCrLf & M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]" & vbCrLf & Space(15) & M.Cells(8).Value & "次" & Space(4) & (S1 - taocanweichongcisu(M.Cells(2).Value)) & "次"
                            Else
                                Stmp = Stmp + vbCrLf + Mid((M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]"), 1, 15) + vbCrLf + Mid((M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]"), 16, Len(M.Cells(3).Value + "[单价:" + M.Cells(12).Value.ToString + "元]") - 15) + vbCrLf + Space(15) & M.Cells(8).Value & "次" & Space(4) & (S1 - taocanweichongcisu(M.Cells(2).Value)) & "次"
                            End If
                        Else
                            Stmp = Stmp + vbCrLf & M.Cells(3).Value & "[单价:" & M.Cells(12).Value & "元]" & Space(2) & M.Cells(8).Value & "次" & Space(4) & (S1 - taocanweichongcisu(M.Cells(2).Value)) & "次"
                        End If
                    ElseIf Len(M.Cells(3).Value) > 12 Then
                        Stmp = Stmp + vbCrLf & M.Cells(3).Value & vbCrLf & Space(15) & M.Cells(8).Value & "次" & Space(5) & (S1 - taocanweichongcisu(M.Cells(2).Value)) & "次"
                    Else
                        Stmp = Stmp + vbCrLf & M.Cells(3).Value & Space(4) & M.Cells(8).Value & "次" & Space(2) & (S1 - taocanweichongcisu(M.Cells(2).Value)) & "次"
                    End If
                End If
                ' Every row's count is added to the total, whatever its branch, so a non-numeric
                ' column 8 raises here and ends the loop.
                Num = Num + CDbl(M.Cells(8).Value)
            Next
        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        End Try
        Stmp = Stmp + vbCrLf + "----------------------"
        Stmp = Stmp + vbCrLf + "合计：" & Num & " 次" + vbCrLf
        Stmp = Stmp + "服务单号：" + Service_No2.Text + vbCrLf
        Return Stmp
    End Function
    '统计购买套餐某个服务的总次数
    Function taocangoumaicisu(ByVal minchen As String) As Integer

        ' Sums column 8 over all grid rows whose column 2 equals the given name, whatever their
        ' recharge state, including the row being printed.
        Dim dagr As DataGridViewRow

        Dim idd As Integer = 0
        For Each dagr In DataGridViewX1.Rows
            If minchen = dagr.Cells(2).Value Then
                idd = idd + dagr.Cells(8).Value     '套餐的次数
            End If
        Next
        Return idd
    End Function
    '统计未充值套餐每个服务的次数  PRODUCT_NAME 产品名称
    Function taocanweichongcisu(ByVal minchen As String) As Integer

        Dim dagr As DataGridViewRow

        Dim idd As Integer = 0
        For Each dagr In DataGridViewX1.Rows
            ' Only rows whose column 14 is exactly "未充值" are counted; And evaluates both sides on
            ' every row.
            If (minchen = dagr.Cells(2).Value And dagr.Cells(14).Value = "未充值") Then
                idd = idd + dagr.Cells(8).Value   '未充值套餐的次数
            End If
        Next
        Return idd
    End Function
    ''' <summary>
    ''' Returns Package_number_of from the first matching Package_table row; when nothing matches,
    ''' the function ends without Return and yields the Integer default 0.
    ''' </summary>
    Function taocanfuwucisu(ByVal huiyuanIDhao As Integer, ByVal leibieID As String, ByVal feil As String) As Integer
        '查询Package_table表数据，获取第一个套餐包含每个服务的第一个次数
        Dim Cson As New CallaFen.CallaFen(MK.OleConn, "Package_table")
        Dim table As DataTable = New DataTable
        ' The member ID is an Integer and the group ID goes through Val, so both are inserted as
        ' numbers (Val gives 0 for non-numeric text); quotes in the class string are doubled so it
        ' stays inside its literal.
        table = Cson.Find("", "Member_ID='" & huiyuanIDhao & "'and PRODUCT_GROUP_ID=" & Val(leibieID) & " And Recharge_classification ='" & Replace(feil, "'", "''") & "'", "")
        If table.Rows.Count > 0 Then
            Return table.Rows(0)("Package_number_of")  '获取单个套餐服务的次数
        End If
    End Function
End Class
