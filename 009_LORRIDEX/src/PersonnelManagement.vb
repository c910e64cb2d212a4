''' <summary>
''' A menu form in which each pair of clickable controls opens one modal dialog after a permission
''' check. Each dialog is a field created with this form and reused on every click, and before
''' showing it the handler hides its PictureBox5. Eight entries ask quanxian, which looks for a
''' semicolon-wrapped key in the string adminquanxian returns for the ADMIN_ID read from this form's
''' Tag. When that check fails they show the tishikuang1 dialog. Five other entries ask
''' gongnenquanxian("KAOQINGGUANLI") and, when refused, show a message box saying the feature is for
''' paying users only and the free version cannot use it. Each pair's _2 control turns red while the
''' mouse moves over either control of the pair, and turns black again when it leaves.
''' </summary>
Public Class PersonnelManagement
    ''' <summary>
    ''' One instance of each dialog lives as long as this form, so every click shows the same object
    ''' rather than a new one.
    ''' </summary>
    Dim WithEvents Staff1 As New Staff1
    Dim WithEvents TrackRecord1 As New TrackRecord1
    Dim WithEvents REGISTRATION1 As New REGISTRATION1
    Dim WithEvents PanliStat1 As New PanliStat1
    Dim WithEvents RechargeCommission1 As New RechargeCommission1
    Dim WithEvents ServiceCommission1 As New ServiceCommission1
    Dim WithEvents MsmStat1 As New MsmStat1
    Dim WithEvents frmCheckLog1 As New frmCheckLog1
    Dim WithEvents frmSetUserInfoToK281 As New frmSetUserInfoToK281
    Dim WithEvents frmCheckStatistics1 As New frmCheckStatistics1
    Dim WithEvents frmClassManger1 As New frmClassManger1
    Dim WithEvents frmCheck1 As New frmCheck1
    Dim WithEvents frmMain1 As New frmMain1
    ''' <summary>
    ''' The single refusal dialog shown by every quanxian-gated handler when the operator's
    ''' permission string lacks the key.
    ''' </summary>
    Dim WithEvents tishikuang1 As New tishikuang

    ''' <summary>
    ''' Both controls of the pair are routed here, so clicking either opens the same dialog;
    ''' ShowDialog blocks until that dialog closes.
    ''' </summary>
    Private Sub YuanGongJianDang_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YuanGongJianDang_1.Click, YuanGongJianDang_2.Click
        If quanxian(";Staff;") Then
            ' This is reset on every opening, so the dialog starts with PictureBox5 hidden even if
            ' it became visible while it was last open.
            Staff1.PictureBox5.Visible = False
            Staff1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    Private Sub YuanGongJianDang_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles YuanGongJianDang_1.MouseLeave, YuanGongJianDang_2.MouseLeave
        YuanGongJianDang_2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Hovering over either control recolors only the _2 control; the _1 control's color is never
    ''' changed by these handlers.
    ''' </summary>
    Private Sub YuanGongJianDang_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles YuanGongJianDang_1.MouseMove, YuanGongJianDang_2.MouseMove
        YuanGongJianDang_2.ForeColor = Color.Red
    End Sub

    Private Sub yejiticheng_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yejiticheng_1.Click, yejiticheng_2.Click
        ' The key is upper case here while others are mixed case; unless Option Compare Text is in
        ' effect, InStr compares binary, so the key must match the permission string's case
        ' exactly.
        If quanxian(";TRACKRECORD;") Then
            TrackRecord1.PictureBox5.Visible = False
            TrackRecord1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    Private Sub yejiticheng_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles yejiticheng_1.MouseLeave, yejiticheng_2.MouseLeave
        yejiticheng_2.ForeColor = Color.Black
    End Sub

    Private Sub yejiticheng_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles yejiticheng_1.MouseMove, yejiticheng_2.MouseMove
        yejiticheng_2.ForeColor = Color.Red
    End Sub

    Private Sub gongzidengji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gongzidengji_1.Click, gongzidengji_2.Click
        If quanxian(";REGISTRATION;") Then
            REGISTRATION1.PictureBox5.Visible = False
            ' The operator ID is handed over before ShowDialog, because ShowDialog does not return
            ' until the dialog closes. Reading Tag("ADMIN_ID") is a late-bound call, so Tag must
            ' already hold an object that can be indexed by that key, or this fails at run time.
            REGISTRATION1.caozuoyuan(Me.Tag("ADMIN_ID"))
            REGISTRATION1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    Private Sub gongzidengji_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gongzidengji_1.MouseLeave, gongzidengji_2.MouseLeave
        gongzidengji_2.ForeColor = Color.Black
    End Sub

    Private Sub gongzidengji_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gongzidengji_1.MouseMove, gongzidengji_2.MouseMove
        gongzidengji_2.ForeColor = Color.Red
    End Sub


    ''' <summary>
    ''' This follows the same pattern as the staff entry; only the key ";PanliStat;" and the dialog
    ''' differ.
    ''' </summary>
    Private Sub xiaoshoutongji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xiaoshoutongji_1.Click, xiaoshoutongji_2.Click
        If quanxian(";PanliStat;") Then
            PanliStat1.PictureBox5.Visible = False
            PanliStat1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    Private Sub xiaoshoutongji_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles xiaoshoutongji_1.MouseLeave, xiaoshoutongji_2.MouseLeave
        xiaoshoutongji_2.ForeColor = Color.Black
    End Sub

    Private Sub xiaoshoutongji_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles xiaoshoutongji_1.MouseMove, xiaoshoutongji_2.MouseMove
        xiaoshoutongji_2.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Keys are passed with both surrounding semicolons; quanxian adds none itself.
    ''' </summary>
    Private Sub chongzhitiche_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chongzhitiche_1.Click, chongzhitiche_2.Click
        If quanxian(";RechargeCommission;") Then
            RechargeCommission1.PictureBox5.Visible = False
            RechargeCommission1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    Private Sub chongzhitiche_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chongzhitiche_1.MouseLeave, chongzhitiche_2.MouseLeave
        chongzhitiche_2.ForeColor = Color.Black
    End Sub

    Private Sub chongzhitiche_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chongzhitiche_1.MouseMove, chongzhitiche_2.MouseMove
        chongzhitiche_2.ForeColor = Color.Red
    End Sub

    Private Sub fuwuticheng_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fuwuticheng_1.Click, fuwuticheng_2.Click
        If quanxian(";ServiceCommission;") Then
            ServiceCommission1.PictureBox5.Visible = False
            ServiceCommission1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    Private Sub fuwuticheng_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fuwuticheng_1.MouseLeave, fuwuticheng_2.MouseLeave
        fuwuticheng_2.ForeColor = Color.Black
    End Sub

    Private Sub fuwuticheng_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fuwuticheng_1.MouseMove, fuwuticheng_2.MouseMove
        fuwuticheng_2.ForeColor = Color.Red
    End Sub

    Private Sub duanxingtongji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles duanxingtongji_1.Click, duanxingtongji_2.Click
        If quanxian(";MsmStat;") Then
            MsmStat1.PictureBox5.Visible = False
            MsmStat1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub

    Private Sub duanxingtongji_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles duanxingtongji_1.MouseLeave, duanxingtongji_2.MouseLeave
        duanxingtongji_2.ForeColor = Color.Black
    End Sub

    Private Sub duanxingtongji_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles duanxingtongji_1.MouseMove, duanxingtongji_2.MouseMove
        duanxingtongji_2.ForeColor = Color.Red
    End Sub

    Private Sub chuqingjilu_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chuqingjilu_1.Click, chuqingjilu_2.Click
        ' This entry is gated by gongnenquanxian with a fixed name instead of a per-operator key,
        ' and the four handlers after it check the same name, so one result enables or disables
        ' all five together.
        If gongnenquanxian("KAOQINGGUANLI") Then
            frmCheckLog1.PictureBox5.Visible = False
            frmCheckLog1.ShowDialog()
        Else
            ' The refusal here is a message box with OK only, not the tishikuang1 dialog that the
            ' quanxian-gated entries use.
            MsgBox("   对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub

    Private Sub chuqingjilu_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chuqingjilu_1.MouseLeave, chuqingjilu_2.MouseLeave
        chuqingjilu_2.ForeColor = Color.Black
    End Sub

    Private Sub chuqingjilu_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chuqingjilu_1.MouseMove, chuqingjilu_2.MouseMove
        chuqingjilu_2.ForeColor = Color.Red
    End Sub

    Private Sub yuangongkaoqing_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yuangongkaoqing_1.Click, yuangongkaoqing_2.Click
        ' This uses the same gate and refusal text as the entry above; only the dialog shown
        ' differs.
        If gongnenquanxian("KAOQINGGUANLI") Then
            frmSetUserInfoToK281.PictureBox5.Visible = False
            frmSetUserInfoToK281.ShowDialog()
        Else
            MsgBox("   对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Private Sub yuangongkaoqing_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles yuangongkaoqing_1.MouseLeave, yuangongkaoqing_2.MouseLeave
        yuangongkaoqing_2.ForeColor = Color.Black
    End Sub

    Private Sub yuangongkaoqing_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles yuangongkaoqing_1.MouseMove, yuangongkaoqing_2.MouseMove
        yuangongkaoqing_2.ForeColor = Color.Red
    End Sub

    Private Sub kaoqingtongji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kaoqingtongji_1.Click, kaoqingtongji_2.Click
        If gongnenquanxian("KAOQINGGUANLI") Then
            frmCheckStatistics1.PictureBox5.Visible = False
            frmCheckStatistics1.ShowDialog()
        Else
            MsgBox("   对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub

    Private Sub kaoqingtongji_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles kaoqingtongji_1.MouseLeave, kaoqingtongji_2.MouseLeave
        kaoqingtongji_2.ForeColor = Color.Black
    End Sub

    Private Sub kaoqingtongji_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles kaoqingtongji_1.MouseMove, kaoqingtongji_2.MouseMove
        kaoqingtongji_2.ForeColor = Color.Red
    End Sub

    Private Sub banciguanli_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles banciguanli_1.Click, banciguanli_2.Click
        ' Again gated by the same fixed name, so this entry is allowed or refused together with
        ' the other four.
        If gongnenquanxian("KAOQINGGUANLI") Then
            frmClassManger1.PictureBox5.Visible = False
            frmClassManger1.ShowDialog()
        Else
            MsgBox("   对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Private Sub banciguanli_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles banciguanli_1.MouseLeave, banciguanli_2.MouseLeave
        banciguanli_2.ForeColor = Color.Black
    End Sub

    Private Sub banciguanli_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles banciguanli_1.MouseMove, banciguanli_2.MouseMove
        banciguanli_2.ForeColor = Color.Red
    End Sub

    Private Sub kaoqingshezhi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kaoqingshezhi_1.Click, kaoqingshezhi_2.Click
        If gongnenquanxian("KAOQINGGUANLI") Then
            frmCheck1.PictureBox5.Visible = False
            frmCheck1.ShowDialog()
        Else
            MsgBox("   对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Private Sub kaoqingshezhi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles kaoqingshezhi_1.MouseLeave, kaoqingshezhi_2.MouseLeave
        kaoqingshezhi_2.ForeColor = Color.Black
    End Sub

    Private Sub kaoqingshezhi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles kaoqingshezhi_1.MouseMove, kaoqingshezhi_2.MouseMove
        kaoqingshezhi_2.ForeColor = Color.Red
    End Sub

    Private Sub kaoqingguanli_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kaoqingguanli_1.Click, kaoqingguanli_2.Click
        ' Although this sits after the gongnenquanxian entries, it is gated by quanxian with the
        ' ";frmMain;" key and refuses with tishikuang1.
        If quanxian(";frmMain;") Then
            frmMain1.PictureBox5.Visible = False
            frmMain1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub

    Private Sub kaoqingguanli_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles kaoqingguanli_1.MouseLeave, kaoqingguanli_2.MouseLeave
        kaoqingguanli_2.ForeColor = Color.Black
    End Sub

    Private Sub kaoqingguanli_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles kaoqingguanli_1.MouseMove, kaoqingguanli_2.MouseMove
        kaoqingguanli_2.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' This returns True only when the key chuangtiming occurs somewhere in the permission string
    ''' that adminquanxian yields for this form's ADMIN_ID. It is Public, so other code holding this
    ''' form can run the same check.
    ''' </summary>
    Public Function quanxian(ByVal chuangtiming As String) As Boolean
        ' It starts as False, so any key not found leaves the result refused.
        Dim fanhui As Boolean = False
        ' InStr returns the 1-based position of the key, or 0 when it is absent or when the
        ' searched string is Nothing or empty, so an operator with no list is refused. The
        ' semicolons prevent partial matches: with ";Staff;PanliStat;", the key ";Staff;" is found
        ' at 1 and returns True, while ";Sta;" gives 0 and returns False.
        If InStr(adminquanxian(Me.Tag("ADMIN_ID")), chuangtiming) > 0 Then
            fanhui = True
        End If
        Return fanhui
    End Function
End Class
