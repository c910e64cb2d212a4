' Windows form holding three CallaFen objects, each built from MK.OleConn and a table or view
' name. It seeds a one-month date range on load and writes DataGridViewX1 to a file the user
' picks.
Imports CallaFen

Public Class PayrollAccounting
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "WAGE_REGISTRATION")
    Dim View_DEAL_HISTORY As New CallaFen.CallaFen(MK.OleConn, "View_DEAL_HISTORY")
    Dim SHOPPING_GUIDE As New CallaFen.CallaFen(MK.OleConn, "SHOPPING_GUIDE")
    Private Sub PayrollAccounting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Opening the form sets the range from one month ago to now.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
    End Sub

    Sub LoadVwList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim pathstring As String = ""
        ' Month and day are appended without zero padding.
        SaveFileDialog1.FileName = "员工工资表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
        If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            pathstring = SaveFileDialog1.FileName
            ' Runs only after the dialog returns OK, so cancelling writes nothing.
            DataToExecl(DataGridViewX1, pathstring)
        End If
    End Sub
End Class
