' Acts as a menu form for commodity work: each paired pair of controls opens one modal dialog,
' provided the current operator's permission string contains that dialog's token. quanxian
' performs the check by looking up permissions for the ADMIN_ID held in this form's Tag; when the
' check fails, tishikuang1 is shown instead. Each control pair shares its Click, MouseMove and
' MouseLeave handlers, so hovering either control recolours the pair's second control. The dialog
' instances live in fields for the life of this form and are reused on every click.
Imports System.Data.OleDb

Public Class CommodityManagement

    ''' <summary>
    ''' Created once with this form and reused, so a dialog closed after ShowDialog keeps its state
    ''' for the next opening rather than starting fresh.
    ''' </summary>
    Private WithEvents PruductSet1 As New PruductSet1
    Private WithEvents ProductStorage1 As New ProductStorage1
    Private WithEvents PruductStat1 As New PruductStat1
    Private WithEvents StorageDetails1 As New StorageDetails1
    Private WithEvents ProfitAnalysis1 As New ProfitAnalysis1
    Private WithEvents SaleStat1 As New SaleStat1
    Private WithEvents tishikuang1 As New tishikuang
    Private Sub Shangpingshezhi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shangpingshezhi_1.Click, Shangpingshezhi_2.Click

        ' Every click handler follows the same order: check the token, hide PictureBox5 on the
        ' target dialog, then show it modally; a failed check skips the dialog entirely.
        If quanxian(";PruductSet;") = True Then
            PruductSet1.PictureBox5.Visible = False
            ' This dialog and ProductStorage1 receive the operator's ADMIN_ID; it must be passed before
            ' ShowDialog.
            PruductSet1.caozuoyuan(Me.Tag("ADMIN_ID"))
            PruductSet1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub
   
    ''' <summary>
    ''' Only the second control of the pair turns black, even when the mouse leaves the first one.
    ''' </summary>
    Private Sub Shangpingshezhi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Shangpingshezhi_1.MouseLeave, Shangpingshezhi_2.MouseLeave

        Shangpingshezhi_2.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' MouseMove fires repeatedly while hovering, but setting the same colour again has no further
    ''' effect.
    ''' </summary>
    Private Sub Shangpingshezhi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Shangpingshezhi_1.MouseMove, Shangpingshezhi_2.MouseMove

        Shangpingshezhi_2.ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' Unlike the statistics and analysis dialogs, this one and PruductSet1 are handed the operator
    ''' id before being shown.
    ''' </summary>
    Private Sub shangpingruku_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shangpingruku_1.Click, shangpingruku_1_2.Click

        If quanxian(";ProductStorage;") = True Then
            ProductStorage1.PictureBox5.Visible = False
            ProductStorage1.SetOperator(Me.Tag("ADMIN_ID"))
            ProductStorage1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub

    Private Sub shangpingruku_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shangpingruku_1.MouseLeave, shangpingruku_1_2.MouseLeave

        shangpingruku_1_2.ForeColor = Color.Black

    End Sub

    Private Sub shangpingruku_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shangpingruku_1.MouseMove, shangpingruku_1_2.MouseMove

        shangpingruku_1_2.ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' No operator id is passed here, so this dialog receives only what its own code loads.
    ''' </summary>
    Private Sub shangpingtongji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shangpingtongji_1.Click, shangpingtongji_2.Click

        If quanxian(";PruductStat;") = True Then
            PruductStat1.PictureBox5.Visible = False
            PruductStat1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub

    Private Sub shangpingtongji_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shangpingtongji_1.MouseLeave, shangpingtongji_2.MouseLeave

        shangpingtongji_2.ForeColor = Color.Black

    End Sub

    Private Sub shangpingtongji_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shangpingtongji_1.MouseMove, shangpingtongji_2.MouseMove

        shangpingtongji_2.ForeColor = Color.Red

    End Sub

    Private Sub RuKuMingXi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuKuMingXi_1.Click, RuKuMingXi_1_2.Click

        If quanxian(";StorageDetails;") = True Then
            StorageDetails1.PictureBox5.Visible = False
            StorageDetails1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub

    Private Sub RuKuMingXi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RuKuMingXi_1.MouseLeave, RuKuMingXi_1_2.MouseLeave

        RuKuMingXi_1_2.ForeColor = Color.Black

    End Sub

    Private Sub RuKuMingXi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RuKuMingXi_1.MouseMove, RuKuMingXi_1_2.MouseMove

        RuKuMingXi_1_2.ForeColor = Color.Red

    End Sub

    Private Sub LiRunFenXi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiRunFenXi_2.Click, LiRunFenXi_1.Click

        If quanxian(";ProfitAnalysis;") = True Then
            ProfitAnalysis1.PictureBox5.Visible = False
            ProfitAnalysis1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub

    Private Sub LiRunFenXi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LiRunFenXi_1.MouseLeave, LiRunFenXi_2.MouseLeave

        LiRunFenXi_2.ForeColor = Color.Black

    End Sub

    Private Sub LiRunFenXi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LiRunFenXi_1.MouseMove, LiRunFenXi_2.MouseMove

        LiRunFenXi_2.ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' Same check-then-show pattern, keyed on the ";SaleStat;" token.
    ''' </summary>
    Private Sub XiaoShouHuiZong_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XiaoShouHuiZong_1.Click, XiaoShouHuiZong_2.Click

        If quanxian(";SaleStat;") = True Then
            SaleStat1.PictureBox5.Visible = False
            SaleStat1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If


    End Sub

    Private Sub XiaoShouHuiZong_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles XiaoShouHuiZong_1.MouseLeave, XiaoShouHuiZong_2.MouseLeave

        XiaoShouHuiZong_2.ForeColor = Color.Black

    End Sub

    Private Sub XiaoShouHuiZong_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XiaoShouHuiZong_1.MouseMove, XiaoShouHuiZong_2.MouseMove

        XiaoShouHuiZong_2.ForeColor = Color.Red

    End Sub
    ''' <summary>
    ''' Returns True when the token passed in, wrapped in semicolons, occurs anywhere in the
    ''' operator's permission string; for example ";PruductSet;SaleStat;" contains ";PruductSet;" at
    ''' position 1, so InStr returns 1 and the result is True, while ";PruductStat;" is not found,
    ''' InStr returns 0 and the result stays False.
    ''' </summary>
    Function quanxian(ByVal chuangtiming As String) As Boolean
        quanxian = False
        ' Me.Tag must already hold something indexable by "ADMIN_ID" before any click; the
        ' semicolons stop one token from matching inside a longer one, so the permission string
        ' must also begin and end with a semicolon for its first and last tokens to match.
        If InStr(CALNELIA.adminquanxian(Me.Tag("ADMIN_ID")), chuangtiming) > 0 Then
            quanxian = True
        End If
    End Function
End Class
