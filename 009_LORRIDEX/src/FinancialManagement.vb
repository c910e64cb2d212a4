' Builds a menu panel of report links; each entry opens a modal report form only if the signed-in
' operator holds that report's permission, and otherwise opens a prompt dialog. Every report form
' is created once as a field and shown again on each click. Each click handler asks quanxian,
' which reads ADMIN_ID from this control's Tag, fetches that administrator's permission string
' from MK.adminquanxian and searches it for a semicolon-wrapped token. So Tag must be set before
' any link is clicked. Hover handlers turn a link's text red while the pointer is over it.
Imports LORRIDEX.MK
Public Class FinancialManagement
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Each report form is built when this control is built, not on click, so every click shows the
    ''' same instance again rather than a fresh one.
    ''' </summary>
    Private WithEvents PruductStat1 As New PruductStat1
    Private WithEvents ProfitAnalysis1 As New ProfitAnalysis1
    Private WithEvents StorageDetails1 As New StorageDetails1
    Private WithEvents TrackRecord1 As New TrackRecord1
    Private WithEvents ServiceCommission1 As New ServiceCommission1
    Private WithEvents RechargeCommission1 As New RechargeCommission1
    Private WithEvents ConsumeStat1 As New ConsumeStat1
    Private WithEvents AddFondsStat1 As New AddFondsStat1
    Private WithEvents MemberStat1 As New MemberStat1
    Private WithEvents MembersToShop1 As New MembersToShop1
    Private WithEvents IntegralSearch1 As New IntegralSearch1
    ''' <summary>
    ''' One shared prompt dialog, shown modally by every click handler whose permission check fails.
    ''' </summary>
    Private WithEvents tishikuang1 As New tishikuang
    ''' <summary>
    ''' Handles both controls of the pair, so clicking either one behaves the same way.
    ''' </summary>
    Private Sub shangpingtongji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shangpingtongji_2.Click, shangpingtongji_1.Click
        ' The token is wrapped in semicolons so it matches only a whole entry in the permission
        ' string, not a longer name that contains it.
        If quanxian(";PruductStat;") = True Then
            ' Hides PictureBox5 on the report form before every showing, so any earlier change to
            ' its visibility is undone.
            PruductStat1.PictureBox5.Visible = False
            PruductStat1.ShowDialog()
        Else
            ' ShowDialog blocks until the prompt closes, so a denied click opens no report.
            tishikuang1.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Whichever of the pair the pointer leaves, only the _2 control's colour is reset. Moving from
    ''' _1 onto _2 raises _1's MouseLeave first and then _2's MouseMove, so the text ends red.
    ''' </summary>
    Private Sub shangpingtongji_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shangpingtongji_2.MouseLeave, shangpingtongji_1.MouseLeave
        shangpingtongji_2.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer moves, so Red is set on every move, not just
    ''' once on entry.
    ''' </summary>
    Private Sub shangpingtongji_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shangpingtongji_2.MouseMove, shangpingtongji_1.MouseMove
        shangpingtongji_2.ForeColor = Color.Red
    End Sub
    Private Sub lirunfenxi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lirunfenxi_2.Click, lirunfenxi_1.Click
        If quanxian(";ProfitAnalysis;") = True Then
            ProfitAnalysis1.PictureBox5.Visible = False
            ProfitAnalysis1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub lirunfenxi_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lirunfenxi_2.MouseLeave, lirunfenxi_1.MouseLeave
        lirunfenxi_2.ForeColor = Color.Black
    End Sub
    Private Sub lirunfenxi_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lirunfenxi_2.MouseMove, lirunfenxi_1.MouseMove
        lirunfenxi_2.ForeColor = Color.Red
    End Sub
    Private Sub rukumingxi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rukumingxi_2.Click, rukumingxi_1.Click
        If quanxian(";StorageDetails;") = True Then
            StorageDetails1.PictureBox5.Visible = False
            StorageDetails1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub rukumingxi_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rukumingxi_2.MouseLeave, rukumingxi_1.MouseLeave
        rukumingxi_2.ForeColor = Color.Black
    End Sub
    Private Sub rukumingxi_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rukumingxi_2.MouseMove, rukumingxi_1.MouseMove
        rukumingxi_2.ForeColor = Color.Red
    End Sub
    Private Sub tichengyeji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tichengyeji_2.Click, tichengyeji_1.Click
        ' Unlike the other tokens this one is upper case. Under VB's default binary compare InStr
        ' is case-sensitive, so the permission string must hold it in the same case unless Option
        ' Compare Text is in effect.
        If quanxian(";TRACKRECORD;") = True Then
            TrackRecord1.PictureBox5.Visible = False
            TrackRecord1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub tichengyeji_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tichengyeji_2.MouseLeave, tichengyeji_1.MouseLeave
        tichengyeji_2.ForeColor = Color.Black
    End Sub
    Private Sub tichengyeji_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tichengyeji_2.MouseMove, tichengyeji_1.MouseMove
        tichengyeji_2.ForeColor = Color.Red
    End Sub
    Private Sub tichengmingxi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tichengmingxi_2.Click, tichengmingxi_1.Click
        If quanxian(";ServiceCommission;") = True Then
            ServiceCommission1.PictureBox5.Visible = False
            ServiceCommission1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub tichengmingxi_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tichengmingxi_2.MouseLeave, tichengmingxi_1.MouseLeave
        tichengmingxi_2.ForeColor = Color.Black
    End Sub
    Private Sub tichengmingxi_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tichengmingxi_2.MouseMove, tichengmingxi_1.MouseMove
        tichengmingxi_2.ForeColor = Color.Red
    End Sub
    Private Sub chongzhiticheng_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chongzhiticheng_2.Click, chongzhiticheng_1.Click
        If quanxian(";RechargeCommission;") = True Then
            RechargeCommission1.PictureBox5.Visible = False
            RechargeCommission1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub chongzhiticheng_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chongzhiticheng_2.MouseLeave, chongzhiticheng_1.MouseLeave
        chongzhiticheng_2.ForeColor = Color.Black
    End Sub
    Private Sub chongzhiticheng_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chongzhiticheng_2.MouseMove, chongzhiticheng_1.MouseMove
        chongzhiticheng_2.ForeColor = Color.Red
    End Sub
    Private Sub xiaofenchaxun_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xiaofenchaxun_2.Click, xiaofenchaxun_1.Click
        If quanxian(";ConsumeStat;") = True Then
            ConsumeStat1.PictureBox5.Visible = False
            ' Only the consumption report is handed this control's Tag; the other report forms get
            ' nothing from here before they are shown.
            ConsumeStat1.Tag = Me.Tag ' 删除 reads the operator from Tag
            ConsumeStat1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub xiaofenchaxun_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xiaofenchaxun_2.MouseLeave, xiaofenchaxun_1.MouseLeave
        xiaofenchaxun_2.ForeColor = Color.Black
    End Sub
    Private Sub xiaofenchaxun_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles xiaofenchaxun_2.MouseMove, xiaofenchaxun_1.MouseMove
        xiaofenchaxun_2.ForeColor = Color.Red
    End Sub
    Private Sub chongzhitongji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chongzhitongji_2.Click, chongzhitongji_1.Click
        If quanxian(";AddFondsStat;") = True Then
            AddFondsStat1.PictureBox5.Visible = False
            AddFondsStat1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub chongzhitongji_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chongzhitongji_2.MouseLeave, chongzhitongji_1.MouseLeave
        chongzhitongji_2.ForeColor = Color.Black
    End Sub
    Private Sub chongzhitongji_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chongzhitongji_2.MouseMove, chongzhitongji_1.MouseMove
        chongzhitongji_2.ForeColor = Color.Red
    End Sub


    ''' <summary>
    ''' Same pattern as the links above: permission check, hide PictureBox5, then show the form
    ''' modally or show the prompt.
    ''' </summary>
    Private Sub dangantongji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dangantongji_2.Click, dangantongji_1.Click
        If quanxian(";MemberStat;") = True Then
            MemberStat1.PictureBox5.Visible = False
            MemberStat1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub dangantongji_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dangantongji_2.MouseLeave, dangantongji_1.MouseLeave
        dangantongji_2.ForeColor = Color.Black
    End Sub
    Private Sub dangantongji_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dangantongji_2.MouseMove, dangantongji_1.MouseMove
        dangantongji_2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' The Handles list names _1 before _2 here, which does not change behaviour, since both events
    ''' route to this one method.
    ''' </summary>
    Private Sub daodianlu_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles daodianlu_1.Click, daodianlu_2.Click
        If quanxian(";MembersToShop;") = True Then
            MembersToShop1.PictureBox5.Visible = False
            MembersToShop1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub daodianlu_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles daodianlu_1.MouseLeave, daodianlu_2.MouseLeave
        daodianlu_2.ForeColor = Color.Black
    End Sub
    Private Sub daodianlu_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles daodianlu_1.MouseMove, daodianlu_2.MouseMove
        daodianlu_2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Last menu entry; it checks the ";IntegralSearch;" token against the same permission string
    ''' as every other entry.
    ''' </summary>
    Private Sub jifendunhuan_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jifendunhuan_1.Click, jifendunhuan_2.Click
        If quanxian(";IntegralSearch;") = True Then
            IntegralSearch1.PictureBox5.Visible = False
            IntegralSearch1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub jifendunhuan_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jifendunhuan_1.MouseLeave, jifendunhuan_2.MouseLeave
        jifendunhuan_2.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' As with every pair, the colour change is applied to the _2 control even when the pointer is
    ''' over _1.
    ''' </summary>
    Private Sub jifendunhuan_1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles jifendunhuan_1.MouseMove, jifendunhuan_2.MouseMove
        jifendunhuan_2.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Public so other code can reuse the same check; chuangtiming is expected to include its
    ''' surrounding semicolons, because the match is a plain substring search.
    ''' </summary>
    Public Function quanxian(ByVal chuangtiming As String) As Boolean
        Dim puotian As Boolean = False
        ' Me.Tag is indexed by the string key "ADMIN_ID" through late binding, so Tag must hold an
        ' object that supports that lookup. InStr gives a 1-based position, or 0 when the token is
        ' absent or the returned string is empty or Nothing. Example: with
        ' ";ProfitAnalysis;MemberStat;" the token ";MemberStat;" starts at position 16, so access
        ' is granted, while ";Member;" gives 0 and access is denied.
        If InStr(MK.adminquanxian(CStr(Me.Tag("ADMIN_ID"))), chuangtiming) > 0 Then
            puotian = True
        End If
        ' The result stays False unless the search found the token, so any miss means no access.
        Return puotian
    End Function
End Class
