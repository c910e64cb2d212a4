' Shows a member's card number, balance, bonus and remaining deal times in a modal dialog and
' takes a new card number; ButtonX1 passes it to subscribers through the ChangeMemberNo event.
Option Strict Off
Option Explicit On


Public Class ChangeMemberNo

    Private Sub ChangeMemberNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.New_MEMBER_NO.Focus()
    End Sub

    '显示
    Public Sub ShowForm(ByVal Member As DataRow)
        ' With Option Strict Off each column converts to String implicitly, so a DBNull column
        ' throws here.
        Me.MEMBER_NO.Text = Member("MEMBER_NO")
        Me.BALANCE.Text = Member("BALANCE")
        Me.BONUS.Text = Member("BONUS")
        Me.LEAVING_DEAL_TIMES.Text = Member("LEAVING_DEAL_TIMES")
        Me.New_MEMBER_NO.Text = ""

        ' Blocks until the dialog closes, so ShowForm returns only afterward.
        Me.ShowDialog()
    End Sub

    '会员卡号改变
    Public Event ChangeMemberNo(ByVal NewMemberNo As String) '可以改变

    '点击会员换卡  
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Sends the text as typed, even empty; the dialog stays open.
        RaiseEvent ChangeMemberNo(Me.New_MEMBER_NO.Text)
    End Sub

    '点击关闭按钮
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
