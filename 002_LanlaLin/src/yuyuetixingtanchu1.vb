' Pops up a grid of member reservations whose alert time falls within the next four hours. On load
' it reopens the shared connection OleConn if it is closed and fills the grid through yytx1 from
' the table returned by LORRIDEX.MK.GetExpireyuyue. If no reservation qualifies, the form closes
' itself at once. Disposing the form closes OleConn, and both buttons simply close the form.
Option Explicit On
Public Class yuyuetixingtanchu1
    Dim mydb As New CallaFen.CallaFen(OleConn, "Member_Reservation")
    ''' <summary>
    ''' Closes the shared connection whenever it is open at disposal, whichever code opened it.
    ''' </summary>
    Private Sub yuyuetixingtanchu_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub yuyuetixingtanchu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only a closed connection is reopened here; any other state is left as it is.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        yytx1()
        ' With no qualifying rows, the form closes during Load, so the user never interacts with
        ' it.
        If DataGridViewX1.Rows.Count = 0 Then Close()

    End Sub

    Sub yytx1()
        Dim datatable1 As New DataTable
        Dim datatable As DataTable

        Dim item1 As String = ""
        Dim dataRow As Data.DataRow
        Dim row As DataGridViewRow
        Dim rowIndex As Integer = 0
        datatable = LORRIDEX.MK.GetExpireyuyue
        For Each dataRow In datatable.Rows

            ' Both bounds are strict: at 10:00, an alert at 13:59 is kept, but one at 14:00 or
            ' 10:00 is not. CDate fails on a null ALERT_DATE.
            If CDate(dataRow("ALERT_DATE")) < Now.AddMinutes(240) And CDate(dataRow("ALERT_DATE")) > Now Then
                item1 = item1 + "   " + CStr(rowIndex) + "、" + dataRow("MEMBER_NAME").ToString + vbCrLf
                Me.DataGridViewX1.Rows.Add()
                ' rowIndex equals the index of the row just added only while the grid starts empty and
                ' AllowUserToAddRows stays False.
                row = Me.DataGridViewX1.Rows(rowIndex)
                ' Cells are set by position, so indices 0–8 must match the grid's column order.
                row.Cells(0).Value = dataRow("MEMBER_NO").ToString
                row.Cells(1).Value = dataRow("MEMBER_NAME").ToString
                row.Cells(2).Value = dataRow("MOBILE_NO").ToString
                row.Cells(3).Value = dataRow("GUIDE_NAME").ToString
                row.Cells(4).Value = dataRow("ALERT_DATE").ToString
                row.Cells(5).Value = dataRow("EVENT_STATUS").ToString
                row.Cells(6).Value = dataRow("OPERATOR_ID").ToString
                row.Cells(7).Value = dataRow("PRODUCT_NAME").ToString
                row.Cells(8).Value = dataRow("COMMENT").ToString
                rowIndex = rowIndex + 1
            End If
        Next

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Behaves exactly like ButtonX4.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
End Class
