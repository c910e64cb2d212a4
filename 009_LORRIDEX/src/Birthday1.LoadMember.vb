Partial Public Class Birthday1

    Sub LoadMember(ByVal huiyuanID As Integer)
        Dim datalist As New DataTable
        Dim kai As Integer
        Dim rowX As DataGridViewRow
        TelList = ""
        ' This shows a single member by MEMBER_ID, replacing the grid and TelList.
        datalist = mydb.Find("", "MEMBER_ID =" & huiyuanID, "")
        With DataGridViewX1.Rows
            .Clear()
            For kai = 0 To datalist.Rows.Count - 1
                .Add()
                rowX = .Item(kai)
                rowX.Cells(0).Value = datalist.Rows(kai).Item("MEMBER_NO").ToString
                rowX.Cells(1).Value = datalist.Rows(kai).Item("MEMBER_NAME").ToString
                rowX.Cells(2).Value = datalist.Rows(kai).Item("TEL").ToString
                rowX.Cells(3).Value = datalist.Rows(kai).Item("MOBILE_NO").ToString
                rowX.Cells(4).Value = datalist.Rows(kai).Item("EMAIL").ToString
                If datalist.Rows(kai).Item("Calendar_Judgment").ToString = "" Or datalist.Rows(kai).Item("Calendar_Judgment").ToString = "0" Then
                    rowX.Cells(5).Value = datalist.Rows(kai).Item("BIRTHDAY_YEAR").ToString
                Else
                    rowX.Cells(5).Value = datalist.Rows(kai).Item("Lunar_Calendar").ToString
                End If
                rowX.Cells(6).Value = datalist.Rows(kai).Item("ADDRESS").ToString
                TelList = TelList & datalist.Rows(kai).Item("MOBILE_NO").ToString & ","
            Next
        End With
        If TelList.Length > 10 Then
            TelList = Mid(TelList, 1, TelList.Length - 1)
        End If
        datalist = Nothing : rowX = Nothing
    End Sub
End Class
