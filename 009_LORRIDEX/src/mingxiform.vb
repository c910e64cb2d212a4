' Shows the line items of one deal in a list view. mingxilv queries View_Deal_Detail through the
' shared OleConn wrapper by deal number and adds one row per item, with a computed amount and
' price ratio. Loading the form closes OleConn if it is open, and the button closes the form.
Imports CallaFen.CallaFen
Imports CallaFen
Imports MySql.Data.MySqlClient
Imports MK
Imports DevComponents.DotNetBar
Public Class mingxiform
    Dim myts As New CallaFen.CallaFen(OleConn, "View_Deal_Detail")
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow
    Private Sub mingxiform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub
    Sub mingxilv(ByVal orderNo As String)
        Dim mydt As New DataTable
        Dim myrow As ListViewItem
        ' Backslashes and single quotes are doubled so the deal number stays inside the quoted SQL
        ' literal.
        mydt = myts.Find("", " DEAL_DETAIL.DEAL_HISTORY_ID='" & orderNo.Trim.Replace("\", "\\").Replace("'", "''") & "'", "")
        ' Rows are appended without clearing the list, so each call adds to the rows already
        ' shown.
        For i As Integer = 0 To mydt.Rows.Count - 1
            myrow = New ListViewItem
            myrow.Text = mydt.Rows(i)("DEAL_DATETIME").ToString()
            myrow.SubItems.Add(mydt.Rows(i)("PRODUCT_INFO_ID").ToString())
            myrow.SubItems.Add(mydt.Rows(i)("PRODUCT_NAME").ToString())
            myrow.SubItems.Add(mydt.Rows(i)("PRODUCT_GROUP_NAME").ToString())
            myrow.SubItems.Add(mydt.Rows(i)("ORIGINAL_PRICE"))
            myrow.SubItems.Add(mydt.Rows(i)("BUY_COUNT").ToString())
            ' Line amount is unit price times count, for example 12.50 × 3 gives 37.5.
            myrow.SubItems.Add((CDec(mydt.Rows(i)("ORIGINAL_PRICE")) * CDec(mydt.Rows(i)("BUY_COUNT"))).ToString())
            ' The ratio column stays blank when either price is zero, so division by zero is never
            ' reached.
            If mydt.Rows(i)("ORIGINAL_PRICE") = 0 And mydt.Rows(i)("DEAR_PRICE") = 0 Then
                myrow.SubItems.Add("")
            ElseIf mydt.Rows(i)("ORIGINAL_PRICE") = 0 And mydt.Rows(i)("DEAR_PRICE") <> 0 Then
                myrow.SubItems.Add("")
            ElseIf mydt.Rows(i)("ORIGINAL_PRICE") <> 0 And mydt.Rows(i)("DEAR_PRICE") = 0 Then
                myrow.SubItems.Add("")
            Else
                ' For example, DEAR_PRICE 8 over ORIGINAL_PRICE 10 shows 0.8.
                myrow.SubItems.Add(Math.Round(mydt.Rows(i)("DEAR_PRICE") / mydt.Rows(i)("ORIGINAL_PRICE"), 2))
            End If
            myrow.SubItems.Add(mydt.Rows(i)("DEAR_PRICE").ToString())
            myrow.SubItems.Add(mydt.Rows(i)("TOTAL_PRICE").ToString())
            myrow.SubItems.Add(mydt.Rows(i)("GET_BONUS").ToString())
            Me.ListViewEx1.Items.Add(myrow)
        Next
    End Sub

    Private Sub telshow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
End Class
