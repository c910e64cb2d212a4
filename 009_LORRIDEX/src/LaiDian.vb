''' <summary>
''' Form that sets both starDate and EndDate to today's date, with no time part, on load, and closes
''' when ButtonX2 is clicked.
''' </summary>
Public Class LaiDian

    Private Sub LaiDian_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.starDate.Value = Now.Date
        Me.EndDate.Value = Now.Date
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
