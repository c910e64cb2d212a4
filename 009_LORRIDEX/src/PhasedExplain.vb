''' <summary>
''' Opened from Staff and Staff1 (Label22). It explains the two tiered commission types as
''' HYFunds.yuangongticheng and fenjieduan compute them.
''' </summary>
Public Class PhasedExplain

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
End Class
