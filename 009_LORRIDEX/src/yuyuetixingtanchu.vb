' Shows the reservations whose alert time falls within the next four hours. On load the form opens
' its OleDb connection and calls yytx, which filters the rows returned by MK.GetExpireyuyue into
' DataGridViewX1. The connection is closed again when the form is disposed, and both buttons only
' close the form.
Imports System.Data.OleDb

Public Class yuyuetixingtanchu
    Dim ku As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=E:\美酷系统\美酷系统\2011-2-15网络版(高级版）\主程序\LanlaLin1\bin\Debug\MkData.mdb "
    Dim OleConn As New OleDbConnection(ku)
    Dim bc As New OleDbCommand
    Dim mydb As New CallaFen.CallaFen(OleConn, "Member_Reservation")

    Private Sub yuyuetixingtanchu_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closing is skipped unless the connection is open, so disposing a form whose load never
        ' opened it does nothing here.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub yuyuetixingtanchu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection is opened only from the Closed state, so a second Load does not try to
        ' reopen it.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        yytx()
    End Sub

    Sub yytx()
        Dim da As New DataTable
        Dim row As Integer
        Dim dgvr As DataGridViewRow
        Dim dr As DataRow
        Dim dt As DataTable
        Dim content As String = ""
        row = 0
        dt = MK.GetExpireyuyue()
        For Each dr In dt.Rows
            ' The window is strict at both ends: at 10:00, an alert at 13:59 is shown, while 14:00
            ' and 09:59 are not.
            If CDate(dr.Item("ALERT_DATE")) < Now.AddMinutes(240) And CDate(dr.Item("ALERT_DATE")) > Now Then
                content = content + "   " + CStr(row) + "、" + dr.Item("MEMBER_NAME").ToString + vbCrLf
                DataGridViewX1.Rows.Add()
                ' The row counter rises only for matching rows, so it equals the index of the row
                ' just added, assuming the grid starts empty.
                dgvr = DataGridViewX1.Rows.Item(row)
                dgvr.Cells(0).Value = dr.Item("MEMBER_NO").ToString
                dgvr.Cells(1).Value = dr.Item("MEMBER_NAME").ToString
                dgvr.Cells(2).Value = dr.Item("MOBILE_NO").ToString
                dgvr.Cells(3).Value = dr.Item("GUIDE_NAME").ToString
                dgvr.Cells(4).Value = dr.Item("ALERT_DATE").ToString
                dgvr.Cells(5).Value = dr.Item("EVENT_STATUS").ToString
                dgvr.Cells(6).Value = dr.Item("OPERATOR_ID").ToString
                dgvr.Cells(7).Value = dr.Item("PRODUCT_NAME").ToString
                dgvr.Cells(8).Value = dr.Item("COMMENT").ToString
                row = row + 1
            End If
        Next dr
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
End Class
