''' <summary>
''' Opens tool dialogs and external programs from pairs of clickable controls, each pair sharing one
''' click handler and one hover-colour pair. Birthday, CEvent, telshow and MSM are opened only when
''' quanxian finds the matching ";Name;" token in the permission string for Tag("ADMIN_ID");
''' otherwise the shared tishikuang dialog is shown instead. FanYi1, Calendar1, the calculator and
''' Notepad open without a permission check. Every dialog is a field created once with the form, so
''' each click reshows the same instance and any state it kept from an earlier opening. Before each
''' ShowDialog, PictureBox5 on the target dialog is hidden, and Birthday1 and MSM1 also receive the
''' admin ID through caozuoyuan.
''' </summary>
Public Class CommonTools
    ''' <summary>
    ''' Created once with the form and reused on every click rather than rebuilt per opening.
    ''' </summary>
    Private WithEvents Birthday1 As New Birthday1()
    Private WithEvents CEvent1 As New CEvent1()
    Private WithEvents telshow1 As New telshow1()
    Private WithEvents MSM1 As New MSM1()
    Private WithEvents FanYi1 As New FanYi1()
    Private WithEvents Calendar1 As New Calendar1()
    ''' <summary>
    ''' Shared by all four permission-checked handlers as the dialog shown when the check fails.
    ''' </summary>
    Private WithEvents tishikuang1 As New tishikuang()
    ''' <summary>
    ''' Handles both shengrutixing_1 and shengrutixing_2, so either control opens the same dialog.
    ''' </summary>
    Private Sub shengrutixing_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shengrutixing_2.Click, shengrutixing_1.Click
        If quanxian(";Birthday;") Then
            Birthday1.PictureBox5.Visible = False
            ' The admin ID is handed over before ShowDialog, so it is set by the time the modal
            ' dialog appears.
            Birthday1.caozuoyuan(Tag("ADMIN_ID"))
            Birthday1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Only shengrutixing_2 changes colour, even when the pointer leaves shengrutixing_1; the other
    ''' hover handlers below follow the same pattern for their own _2 control.
    ''' </summary>
    Private Sub shengrutixing_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shengrutixing_2.MouseLeave, shengrutixing_1.MouseLeave
        shengrutixing_2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer moves, so red is reapplied each time;
    ''' MouseLeave above restores black.
    ''' </summary>
    Private Sub shengrutixing_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shengrutixing_2.MouseMove, shengrutixing_1.MouseMove
        shengrutixing_2.ForeColor = Color.Red
    End Sub

    Private Sub shijiantixing_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shijiantixing_2.Click, shijiantixing_1.Click
        ' The token is wrapped in semicolons so it matches only a whole ";CEvent;" entry in the
        ' permission string.
        If quanxian(";CEvent;") Then
            CEvent1.PictureBox5.Visible = False
            CEvent1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    Private Sub shijiantixing_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shijiantixing_2.MouseLeave, shijiantixing_1.MouseLeave
        shijiantixing_2.ForeColor = Color.Black
    End Sub

    Private Sub shijiantixing_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shijiantixing_2.MouseMove, shijiantixing_1.MouseMove
        shijiantixing_2.ForeColor = Color.Red
    End Sub

    Private Sub laidianjilu_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles laidianjilu_2.Click, laidianjilu_1.Click
        If quanxian(";telshow;") Then
            telshow1.PictureBox5.Visible = False
            telshow1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
       
    End Sub

    Private Sub laidianjilu_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles laidianjilu_2.MouseLeave, laidianjilu_1.MouseLeave
        laidianjilu_2.ForeColor = Color.Black
    End Sub
    Private Sub laidianjilu_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles laidianjilu_2.MouseMove, laidianjilu_1.MouseMove
        laidianjilu_2.ForeColor = Color.Red
    End Sub
    Private Sub qunfaduanxing_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qunfaduanxing_2.Click, qunfaduanxing_1.Click
        If quanxian(";MSM;") Then
            MSM1.PictureBox5.Visible = False
            ' Like Birthday1, MSM1 gets the admin ID through caozuoyuan before it is shown;
            ' CEvent1 and telshow1 do not.
            MSM1.caozuoyuan(Tag("ADMIN_ID"))
            MSM1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
        
    End Sub

    Private Sub qunfaduanxing_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles qunfaduanxing_2.MouseLeave, qunfaduanxing_1.MouseLeave
        qunfaduanxing_2.ForeColor = Color.Black
    End Sub

    Private Sub qunfaduanxing_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles qunfaduanxing_2.MouseMove, qunfaduanxing_1.MouseMove
        qunfaduanxing_2.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' No quanxian check, so any user can open FanYi1.
    ''' </summary>
    Private Sub fanyi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fanyi_1.Click, fanyi_2.Click
        FanYi1.PictureBox5.Visible = False

        FanYi1.ShowDialog()
    End Sub

    Private Sub fanyi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fanyi_1.MouseLeave, fanyi_2.MouseLeave
        fanyi_2.ForeColor = Color.Black
    End Sub

    Private Sub fanyi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fanyi_1.MouseMove, fanyi_2.MouseMove
        fanyi_2.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Opens Calendar1 with no permission check, like FanYi1.
    ''' </summary>
    Private Sub wannianli_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wannianli_2.Click, wannianli_1.Click
        Calendar1.PictureBox5.Visible = False

        Calendar1.ShowDialog()
    End Sub

    Private Sub wannianli_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles wannianli_2.MouseLeave, wannianli_1.MouseLeave
        wannianli_2.ForeColor = Color.Black
    End Sub

    Private Sub wannianli_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles wannianli_2.MouseMove, wannianli_1.MouseMove
        wannianli_2.ForeColor = Color.Red
    End Sub

    Private Sub jisuanqi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jisuanqi_2.Click, jisuanqi_1.Click
        ' Starts a separate calculator process without waiting for it, so this form stays usable;
        ' no permission check applies.
        System.Diagnostics.Process.Start("calc.exe")

    End Sub

    Private Sub jisuanqi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles jisuanqi_2.MouseLeave, jisuanqi_1.MouseLeave
        jisuanqi_2.ForeColor = Color.Black

    End Sub

    Private Sub jisuanqi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles jisuanqi_2.MouseMove, jisuanqi_1.MouseMove
        jisuanqi_2.ForeColor = Color.Red
    End Sub

    Private Sub jishiben_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jishiben_2.Click, jishiben_1.Click
        ' Starts Notepad the same way as the calculator: a separate process, not waited on and not
        ' permission-checked.
        System.Diagnostics.Process.Start("notepad.exe")

    End Sub

    Private Sub jishiben_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles jishiben_2.MouseLeave, jishiben_1.MouseLeave
        jishiben_2.ForeColor = Color.Black

    End Sub

    Private Sub jishiben_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles jishiben_2.MouseMove, jishiben_1.MouseMove
        jishiben_2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Returns True only when the permission string for Tag("ADMIN_ID") contains chuangtiming. For
    ''' example, if adminquanxian returns ";Birthday;MSM;", then ";MSM;" is found at position 10 and
    ''' the result is True, while ";CEvent;" gives 0 and the result is False.
    ''' </summary>
    Function quanxian(ByVal chuangtiming As String) As Boolean
        quanxian = False
        ' InStr returns 0 when the text is not found, so any positive position counts as granted.
        If InStr(adminquanxian(Tag("ADMIN_ID")), chuangtiming) > 0 Then
            quanxian = True
        End If
    End Function
End Class
