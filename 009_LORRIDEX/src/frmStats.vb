''' <summary>
''' Animates a waiting label by adding one dot per timer tick, from zero to six dots in a loop;
''' loading the form starts the timer and closing it stops the timer.
''' </summary>
Public Class frmStats
    Dim count As Integer = 0
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '滚动显示
        count += 1
        Select Case count
            Case 0
                Label1.Text = "请稍后"
            Case 1
                Label1.Text = "请稍后."
            Case 2
                Label1.Text = "请稍后.."
            Case 3
                Label1.Text = "请稍后..."
            Case 4
                Label1.Text = "请稍后...."
            Case 5
                Label1.Text = "请稍后....."
            Case 6
                Label1.Text = "请稍后......"
                ' Set to -1 so that the next tick's increment lands on Case 0 and the cycle
                ' restarts with no dots.
                count = -1
        End Select

    End Sub

    Private Sub frmStats_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True

    End Sub

    Private Sub frmStats_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False
    End Sub
End Class
