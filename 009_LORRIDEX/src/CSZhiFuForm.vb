''' <summary>
''' Shows the caller's two amounts and total, clears the password box and blocks in ShowDialog;
''' confirming reports the shown amounts, typed password and print choice through CSZhiFu.
''' </summary>
Public Class CSZhiFuForm
    Public Event CSZhiFu(ByVal KOUCHU_DEALTIME As Double, ByVal GET_BONUS As Double, ByVal ConsumePWD As String, ByVal CheckPrint As Boolean)

    Public Sub ShowCSZhiFu(ByVal KOUCHU_DEALTIME1 As Double, _
            ByVal GET_BONUS1 As Double, _
            ByVal jinge1 As Double)
        KOUCHU_DEALTIME.Text = KOUCHU_DEALTIME1
        GET_BONUS.Text = GET_BONUS1
        jinge.Text = jinge1
        ConsumePWD.Text = ""
        MyBase.ShowDialog()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The box texts convert implicitly to Double, so non-numeric text throws here; the dialog
        ' stays open after raising, leaving closing to the handler.
        RaiseEvent CSZhiFu(KOUCHU_DEALTIME.Text, GET_BONUS.Text, ConsumePWD.Text, CheckPrint.Checked)
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub CSZhiFuForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConsumePWD.Focus()
    End Sub
End Class
