' Serves as the member home screen. Each feature is a pair of controls, suffixed _1 and _2, that
' share one click handler and a hover highlight on the _2 control. A click asks quanxian whether
' the logged-in operator's permission string holds the feature's token. If it does, the matching
' dialog field has PictureBox5 hidden, receives the operator id through caozuoyuan and is shown
' modally; if not, the tishikuang1 prompt is shown instead. The form's Tag must already hold an
' object indexable by "ADMIN_ID" before any gated click, because both the permission check and
' caozuoyuan read it.
Imports MySql.Data.MySqlClient
''' <summary>
''' 会员首页
''' </summary>
Public Class SystemHome
    Public Event chuangxiaogou()

    ''' <summary>
    ''' The permission check comes first, so an operator without the token never reaches caozuoyuan
    ''' or ShowDialog. ShowDialog blocks this form until AddMember1 closes.
    ''' </summary>
    Private Sub JianDang_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JianDang_1.Click, JianDang_2.Click

        If quanxian(";AddMember;") = True Then
            AddMember1.PictureBox5.Visible = False
            AddMember1.caozuoyuan(Me.Tag("ADMIN_ID"))
            AddMember1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Together with the MouseMove handler below, this turns the _2 label red while the pointer
    ''' moves over the control and back to black when it leaves.
    ''' </summary>
    Private Sub JianDang_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles JianDang_1.MouseLeave
        JianDang_2.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub JianDang_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JianDang_1.MouseMove
        JianDang_2.ForeColor = System.Drawing.Color.Red
    End Sub


    ''' <summary>
    ''' Uses the same gate-then-show pattern as the AddMember1 click, keyed on the ";HYFunds;"
    ''' token.
    ''' </summary>
    Private Sub ChongZhi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChongZhi_1.Click, ChongZhi_2.Click
        If quanxian(";HYFunds;") = True Then
            HYFunds1.PictureBox5.Visible = False
            HYFunds1.caozuoyuan(Me.Tag("ADMIN_ID"))
            HYFunds1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub

    Private Sub ChongZhi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChongZhi_1.MouseLeave, ChongZhi_2.MouseLeave
        ChongZhi_2.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub ChongZhi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ChongZhi_1.MouseMove, ChongZhi_2.MouseMove
        ChongZhi_2.ForeColor = System.Drawing.Color.Red
    End Sub


    Private Sub XiaoFei_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XiaoFei_1.Click, XiaoFei_2.Click
        If quanxian(";Consume;") = True Then
            Consume1.PictureBox5.Visible = False
            Consume1.caozuoyuan(Me.Tag("ADMIN_ID"))
            Consume1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub

    Private Sub XiaoFei_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles XiaoFei_1.MouseLeave, XiaoFei_2.MouseLeave
        XiaoFei_2.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub XiaoFei_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XiaoFei_1.MouseMove, XiaoFei_2.MouseMove
        XiaoFei_2.ForeColor = System.Drawing.Color.Red
    End Sub


    ''' <summary>
    ''' Starts TANCHUANG.exe by file name alone, with no permission check. Any exception from
    ''' starting it is caught and dropped, so a failed start leaves the click with no visible
    ''' effect.
    ''' </summary>
    Private Sub HuiYuanGuanli_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tanchuangtixing_1.Click, tanchuangtixing_2.Click
        Try
            System.Diagnostics.Process.Start("TANCHUANG.exe")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub HuiYuanGuanli_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tanchuangtixing_1.MouseLeave, tanchuangtixing_2.MouseLeave
        tanchuangtixing_2.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub HuiYuanGuanli_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tanchuangtixing_1.MouseMove, tanchuangtixing_2.MouseMove
        tanchuangtixing_2.ForeColor = System.Drawing.Color.Red
    End Sub


    Private Sub JiFenDuiHuan_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JiFenDuiHuan_1.Click, JiFenDuiHuan_2.Click
        If quanxian(";Integral;") = True Then
            Integral1.PictureBox5.Visible = False
            Integral1.caozuoyuan(Me.Tag("ADMIN_ID"))
            Integral1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    Private Sub JiFenDuiHuan_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles JiFenDuiHuan_1.MouseLeave, JiFenDuiHuan_2.MouseLeave
        JiFenDuiHuan_2.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub JiFenDuiHuan_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JiFenDuiHuan_1.MouseMove, JiFenDuiHuan_2.MouseMove
        JiFenDuiHuan_2.ForeColor = System.Drawing.Color.Red
    End Sub

    ''' <summary>
    ''' Uses the same gate-then-show pattern, keyed on ";SkinTest;"; the token string must match the
    ''' entry stored in the operator's permission string exactly.
    ''' </summary>
    Private Sub pifuceshi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pifuceshi_1.Click, pifuceshi_2.Click
        If quanxian(";SkinTest;") = True Then
            SkinTest1.PictureBox5.Visible = False
            SkinTest1.caozuoyuan(Me.Tag("ADMIN_ID"))
            SkinTest1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub

    Private Sub pifuceshi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pifuceshi_1.MouseLeave, pifuceshi_2.MouseLeave
        pifuceshi_2.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub pifuceshi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pifuceshi_1.MouseMove, pifuceshi_2.MouseMove
        pifuceshi_2.ForeColor = System.Drawing.Color.Red
    End Sub


    Private Sub duanxingqunfa_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles duanxingqunfa_1.Click, duanxingqunfa_2.Click
        If quanxian(";MSM;") = True Then
            MSM1.PictureBox5.Visible = False
            MSM1.caozuoyuan(Me.Tag("ADMIN_ID"))
            MSM1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub

    Private Sub duanxingqunfa_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles duanxingqunfa_1.MouseLeave, duanxingqunfa_2.MouseLeave
        duanxingqunfa_2.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub duanxingqunfa_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles duanxingqunfa_1.MouseMove, duanxingqunfa_2.MouseMove
        duanxingqunfa_2.ForeColor = System.Drawing.Color.Red
    End Sub
    ''' <summary>
    ''' Returns True only when the permission string that adminquanxian returns for the current
    ''' ADMIN_ID contains the given token. Tokens are passed wrapped in semicolons so that a whole
    ''' entry must match. For example, with a permission string of ";AddMember;Consume;", searching
    ''' for ";Consume;" is found at position 11 and gives True. Searching for ";HYFunds;" makes
    ''' InStr return 0, which gives False, and an empty result also gives False.
    ''' </summary>
    Public Function quanxian(ByVal chuangtiming As String) As Boolean
        quanxian = False

        If InStr(adminquanxian(Me.Tag("ADMIN_ID")), chuangtiming) > 0 Then
            quanxian = True
        End If

    End Function
    ''' <summary>
    ''' Each dialog is created once along with this form and reused on every click, so any state a
    ''' dialog keeps between openings carries over to the next ShowDialog.
    ''' </summary>
    Private WithEvents AddMember1 As New AddMember1
    Private WithEvents HYFunds1 As New HYFunds1
    Private WithEvents Consume1 As New Consume1
    Private WithEvents Member1 As New Member1
    Private WithEvents Integral1 As New Integral1
    Private WithEvents SkinTest1 As New SkinTest1
    Private WithEvents MSM1 As New MSM1
    ''' <summary>
    ''' A single shared prompt, shown by every gated click whose token is missing from the
    ''' operator's permissions.
    ''' </summary>
    Private WithEvents tishikuang1 As New tishikuang
End Class
