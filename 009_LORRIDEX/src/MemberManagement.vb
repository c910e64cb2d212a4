''' <summary>
''' Serves as a menu form where each feature has two linked controls, an `_1` and an `_2`, that
''' share one Click, MouseMove and MouseLeave handler. A click looks up the current operator's
''' permission string through `quanxian`, and the check reads `Me.Tag("ADMIN_ID")`. If the
''' permission is granted, the handler hides `PictureBox5` on the matching child form, passes
''' operator information to it, and opens it modally; otherwise it shows the `tishikuang1` notice.
''' `Tag` must therefore hold an object that can be indexed by the string "ADMIN_ID" before any
''' click is handled, because every path goes through it.
''' </summary>
Public Class MemberManagement

#Region "显示画面"
    ''' <summary>
    ''' Each child form is created once, when this form is constructed, and the same instance is
    ''' reused every time it is opened. A form closed after `ShowDialog` is hidden rather than
    ''' disposed, so the fields and controls a child had at its last closing are still there when it
    ''' opens again.
    ''' </summary>
    Private WithEvents AddMember1 As New AddMember1
    Private WithEvents HYFunds1 As New HYFunds1
    Private WithEvents Consume1 As New Consume1
    Private WithEvents Member1 As New Member1
    Private WithEvents Integral1 As New Integral1
    Private WithEvents SkinTest1 As New SkinTest1
    Private WithEvents CRM1 As New CRM1
    Private WithEvents MemberReservation1 As New MemberReservation1
    Private WithEvents ConsumeStat1 As New ConsumeStat1
    Private WithEvents AddFondsStat1 As New AddFondsStat1
    Private WithEvents MemberStat1 As New MemberStat1
    Private WithEvents IntegralSearch1 As New IntegralSearch1
    Private WithEvents MembersToShop1 As New MembersToShop1
    Private WithEvents Returns_Records1 As New Returns_Records1
    Private WithEvents Referral_Member1 As New Referral_Member1
    Private WithEvents ArrearsDetailQuery1 As New ArrearsDetailQuery1
    Private WithEvents Return_Customers1 As New Return_Customers1
    Private WithEvents Test_Details1 As New Test_Details1
    ''' <summary>
    ''' Shared notice dialog, shown by every Click handler below whenever the permission check
    ''' fails.
    ''' </summary>
    Private WithEvents tishikuang1 As New tishikuang
#End Region
#Region "弹出各自的画面"
    ''' <summary>
    ''' Handles clicks on both the `_1` and `_2` control, so either one opens the dialog. The same
    ''' pattern is repeated for every feature below, and only the permission token and the form
    ''' field change between them.
    ''' </summary>
    Private Sub JianDang_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JianDang_1.Click, JianDang_2.Click
        ' The token is wrapped in semicolons so that `quanxian` matches a whole entry of the
        ' permission string and not part of a longer name.
        If quanxian(";AddMember;") = True Then
            ' Hidden on every opening, not just the first, because the reused instance keeps
            ' whatever visibility the control had when the dialog last closed.
            Me.AddMember1.PictureBox5.Visible = False
            ' The operator id must be handed over before `ShowDialog`, because `ShowDialog` does
            ' not return until the dialog closes and anything set after it would arrive too late.
            AddMember1.caozuoyuan(Me.Tag("ADMIN_ID"))
            ' Modal, so this menu cannot be used until the child is closed.
            Me.AddMember1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves both controls, but only the `_2` control's colour is restored. In this
    ''' first group of features, MouseMove and MouseLeave change the `_2` control.
    ''' </summary>
    Private Sub JianDang_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles JianDang_1.MouseLeave, JianDang_2.MouseLeave
        JianDang_2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' MouseMove fires on every pointer movement, so the caption is set to red repeatedly while the
    ''' pointer is over the icon or the caption. MouseLeave is what restores it to black.
    ''' </summary>
    Private Sub JianDang_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JianDang_1.MouseMove, JianDang_2.MouseMove
        JianDang_2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Works the same way as the first feature: checks the token, hides the picture box, passes the
    ''' operator id, then opens the dialog modally.
    ''' </summary>
    Private Sub ChongZhi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChongZhi_1.Click, ChongZhi_2.Click
        If quanxian(";HYFunds;") = True Then
            Me.HYFunds1.PictureBox5.Visible = False
            HYFunds1.caozuoyuan(Me.Tag("ADMIN_ID"))
            Me.HYFunds1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub ChongZhi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChongZhi_1.MouseLeave, ChongZhi_2.MouseLeave
        ChongZhi_2.ForeColor = Color.Black
    End Sub

    Private Sub ChongZhi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ChongZhi_1.MouseMove, ChongZhi_2.MouseMove
        ChongZhi_2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Same sequence as above, applied to `Consume1`.
    ''' </summary>
    Private Sub XiaoFei_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XiaoFei_1.Click, XiaoFei_2.Click
        If quanxian(";Consume;") = True Then
            Me.Consume1.PictureBox5.Visible = False
            Me.Consume1.caozuoyuan(Me.Tag("ADMIN_ID"))
            Me.Consume1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub XiaoFei_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles XiaoFei_1.MouseLeave, XiaoFei_2.MouseLeave
        XiaoFei_2.ForeColor = Color.Black
    End Sub

    Private Sub XiaoFei_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XiaoFei_1.MouseMove, XiaoFei_2.MouseMove
        XiaoFei_2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Unlike most features in this group, `Member1` is opened without receiving `caozuoyuan` or
    ''' this form's `Tag`, so it gets no operator information from here.
    ''' </summary>
    Private Sub HuiYuanGuanli_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HuiYuanGuanli_1.Click, HuiYuanGuanli_2.Click
        If quanxian(";Member;") = True Then
            Me.Member1.PictureBox5.Visible = False
            Me.Member1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub HuiYuanGuanli_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HuiYuanGuanli_1.MouseLeave, HuiYuanGuanli_2.MouseLeave
        HuiYuanGuanli_2.ForeColor = Color.Black
    End Sub

    Private Sub HuiYuanGuanli_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HuiYuanGuanli_1.MouseMove, HuiYuanGuanli_2.MouseMove
        HuiYuanGuanli_2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Same sequence as above, applied to `Integral1` and its token.
    ''' </summary>
    Private Sub JiFenDuiHuan_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JiFenDuiHuan_1.Click, JiFenDuiHuan_2.Click
        If quanxian(";Integral;") = True Then
            Me.Integral1.PictureBox5.Visible = False
            Me.Integral1.caozuoyuan(Me.Tag("ADMIN_ID"))
            Me.Integral1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub JiFenDuiHuan_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles JiFenDuiHuan_1.MouseLeave, JiFenDuiHuan_2.MouseLeave
        JiFenDuiHuan_2.ForeColor = Color.Black
    End Sub

    Private Sub JiFenDuiHuan_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JiFenDuiHuan_1.MouseMove, JiFenDuiHuan_2.MouseMove
        JiFenDuiHuan_2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Same sequence as above, applied to `SkinTest1` and its token.
    ''' </summary>
    Private Sub pifuceshi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pifuceshi_1.Click, pifuceshi_2.Click
        If quanxian(";SkinTest;") = True Then
            Me.SkinTest1.PictureBox5.Visible = False
            Me.SkinTest1.caozuoyuan(Me.Tag("ADMIN_ID"))
            Me.SkinTest1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub pifuceshi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pifuceshi_1.MouseLeave, pifuceshi_2.MouseLeave
        pifuceshi_2.ForeColor = Color.Black
    End Sub

    Private Sub pifuceshi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pifuceshi_1.MouseMove, pifuceshi_2.MouseMove
        pifuceshi_2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Same sequence as above, applied to `CRM1` and its token.
    ''' </summary>
    Private Sub Kehuhuifang_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kehuhuifang_1.Click, Kehuhuifang_2.Click
        If quanxian(";CRM;") = True Then
            Me.CRM1.PictureBox5.Visible = False
            Me.CRM1.caozuoyuan(Me.Tag("ADMIN_ID"))
            Me.CRM1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub Kehuhuifang_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kehuhuifang_1.MouseLeave, Kehuhuifang_2.MouseLeave
        Kehuhuifang_2.ForeColor = Color.Black
    End Sub

    Private Sub Kehuhuifang_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Kehuhuifang_1.MouseMove, Kehuhuifang_2.MouseMove
        Kehuhuifang_2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Same sequence as above, applied to `MemberReservation1` and its token.
    ''' </summary>
    Private Sub yuyueguanli_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yuyueguanli_1.Click, yuyueguanli_2.Click
        If quanxian(";MemberReservation;") = True Then
            Me.MemberReservation1.PictureBox5.Visible = False
            Me.MemberReservation1.caozuoyuan(Me.Tag("ADMIN_ID"))
            Me.MemberReservation1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub yuyueguanli_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles yuyueguanli_1.MouseLeave, yuyueguanli_2.MouseLeave
        yuyueguanli_2.ForeColor = Color.Black
    End Sub

    Private Sub yuyueguanli_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles yuyueguanli_1.MouseMove, yuyueguanli_2.MouseMove
        yuyueguanli_2.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' This child gets this form's `Tag` object instead of a `caozuoyuan` call, so whatever it
    ''' reads comes from the same keyed `Tag` that `quanxian` uses.
    ''' </summary>
    Private Sub xiaofeichaxun_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xiaofeichaxun_1.Click, xiaofeichaxun_2.Click
        If quanxian(";ConsumeStat;") = True Then
            Me.ConsumeStat1.PictureBox5.Visible = False
            Me.ConsumeStat1.Tag = Me.Tag ' 删除 reads the operator from Tag
            Me.ConsumeStat1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' From this feature down to the end, the hover handlers recolour the `_1` control instead of
    ''' `_2`, even though they still handle events from both controls.
    ''' </summary>
    Private Sub xiaofeichaxun_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles xiaofeichaxun_1.MouseLeave, xiaofeichaxun_2.MouseLeave
        xiaofeichaxun_1.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Sets the colour on every pointer movement over either control, and it stays red until
    ''' MouseLeave sets it back to black.
    ''' </summary>
    Private Sub xiaofeichaxun_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles xiaofeichaxun_1.MouseMove, xiaofeichaxun_2.MouseMove
        xiaofeichaxun_1.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Opened with no operator information, like `Member1`; only the picture box is hidden first.
    ''' </summary>
    Private Sub chongzhitongji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chongzhitongji_1.Click, chongzhitongji_2.Click
        If quanxian(";AddFondsStat;") = True Then
            Me.AddFondsStat1.PictureBox5.Visible = False
            Me.AddFondsStat1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub chongzhitongji_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chongzhitongji_1.MouseLeave, chongzhitongji_2.MouseLeave
        chongzhitongji_1.ForeColor = Color.Black
    End Sub

    Private Sub chongzhitongji_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chongzhitongji_1.MouseMove, chongzhitongji_2.MouseMove
        chongzhitongji_1.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Same check-hide-show sequence with no operator information passed, applied to `MemberStat1`.
    ''' </summary>
    Private Sub qingkuangtongji_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qingkuangtongji_1.Click, qingkuangtongji_2.Click
        If quanxian(";MemberStat;") = True Then
            Me.MemberStat1.PictureBox5.Visible = False
            Me.MemberStat1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub qingkuangtongji_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles qingkuangtongji_1.MouseLeave, qingkuangtongji_2.MouseLeave
        qingkuangtongji_1.ForeColor = Color.Black
    End Sub

    Private Sub qingkuangtongji_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles qingkuangtongji_1.MouseMove, qingkuangtongji_2.MouseMove
        qingkuangtongji_1.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Same check-hide-show sequence with no operator information passed, applied to
    ''' `IntegralSearch1`.
    ''' </summary>
    Private Sub dunhuanchaxun_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dunhuanchaxun_1.Click, dunhuanchaxun_2.Click
        If quanxian(";IntegralSearch;") = True Then
            Me.IntegralSearch1.PictureBox5.Visible = False
            Me.IntegralSearch1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub dunhuanchaxun_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dunhuanchaxun_1.MouseLeave, dunhuanchaxun_2.MouseLeave
        dunhuanchaxun_1.ForeColor = Color.Black
    End Sub

    Private Sub dunhuanchaxun_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dunhuanchaxun_1.MouseMove, dunhuanchaxun_2.MouseMove
        dunhuanchaxun_1.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Same check-hide-show sequence with no operator information passed, applied to
    ''' `MembersToShop1`.
    ''' </summary>
    Private Sub daodianlu_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles daodianlu_1.Click, daodianlu_2.Click
        If quanxian(";MembersToShop;") = True Then
            Me.MembersToShop1.PictureBox5.Visible = False
            Me.MembersToShop1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub daodianlu_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles daodianlu_1.MouseLeave, daodianlu_2.MouseLeave
        daodianlu_1.ForeColor = Color.Black
    End Sub

    Private Sub daodianlu_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles daodianlu_1.MouseMove, daodianlu_2.MouseMove
        daodianlu_1.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Same check-hide-show sequence with no operator information passed, applied to
    ''' `Returns_Records1`.
    ''' </summary>
    Private Sub tunhuanjilu_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tunhuanjilu_1.Click, tunhuanjilu_2.Click
        If quanxian(";Returns_Records;") = True Then
            Me.Returns_Records1.PictureBox5.Visible = False
            Me.Returns_Records1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub tunhuanjilu_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tunhuanjilu_1.MouseLeave, tunhuanjilu_2.MouseLeave
        tunhuanjilu_1.ForeColor = Color.Black
    End Sub

    Private Sub tunhuanjilu_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tunhuanjilu_1.MouseMove, tunhuanjilu_2.MouseMove
        tunhuanjilu_1.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Same check-hide-show sequence with no operator information passed, applied to
    ''' `Referral_Member1`.
    ''' </summary>
    Private Sub zhuanjieshao_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zhuanjieshao_1.Click, zhuanjieshao_2.Click
        If quanxian(";Referral_Member;") = True Then
            Me.Referral_Member1.PictureBox5.Visible = False
            Me.Referral_Member1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub zhuanjieshao_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles zhuanjieshao_1.MouseLeave, zhuanjieshao_2.MouseLeave
        zhuanjieshao_1.ForeColor = Color.Black
    End Sub

    Private Sub zhuanjieshao_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles zhuanjieshao_1.MouseMove, zhuanjieshao_2.MouseMove
        zhuanjieshao_1.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Same check-hide-show sequence with no operator information passed, applied to
    ''' `ArrearsDetailQuery1`.
    ''' </summary>
    Private Sub qiankuanminxi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qiankuanminxi_1.Click, qiankuanminxi_2.Click
        If quanxian(";ArrearsDetailQuery;") = True Then
            Me.ArrearsDetailQuery1.PictureBox5.Visible = False
            Me.ArrearsDetailQuery1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub qiankuanminxi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles qiankuanminxi_1.MouseLeave, qiankuanminxi_2.MouseLeave
        qiankuanminxi_1.ForeColor = Color.Black
    End Sub

    Private Sub qiankuanminxi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles qiankuanminxi_1.MouseMove, qiankuanminxi_2.MouseMove
        qiankuanminxi_1.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Like `ConsumeStat1`, this child receives this form's `Tag` before it is shown, not a
    ''' `caozuoyuan` call.
    ''' </summary>
    Private Sub huifangminxi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huifangminxi_1.Click, huifangminxi_2.Click
        If quanxian(";Return_Customers;") = True Then
            Me.Return_Customers1.PictureBox5.Visible = False
            Me.Return_Customers1.Tag = Me.Tag ' 删除 reads the operator from Tag
            Me.Return_Customers1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub huifangminxi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles huifangminxi_1.MouseLeave, huifangminxi_2.MouseLeave
        huifangminxi_1.ForeColor = Color.Black
    End Sub

    Private Sub huifangminxi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles huifangminxi_1.MouseMove, huifangminxi_2.MouseMove
        huifangminxi_1.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' The last feature also receives this form's `Tag`, and it follows the `_1` hover colouring
    ''' used by the second group.
    ''' </summary>
    Private Sub cheshiminxi_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cheshiminxi_1.Click, cheshiminxi_2.Click
        If quanxian(";Test_Details;") = True Then
            Me.Test_Details1.PictureBox5.Visible = False
            Me.Test_Details1.Tag = Me.Tag ' 删除 reads the operator from Tag
            Me.Test_Details1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub cheshiminxi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cheshiminxi_1.MouseLeave, cheshiminxi_2.MouseLeave
        cheshiminxi_1.ForeColor = Color.Black
    End Sub

    Private Sub cheshiminxi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cheshiminxi_1.MouseMove, cheshiminxi_2.MouseMove
        cheshiminxi_1.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Returns True only when the permission string for the current operator contains
    ''' `chuangtiming` as a substring. `MK.adminquanxian` supplies that string from the "ADMIN_ID"
    ''' entry of `Tag`, and the function is called fresh on each click, so nothing is cached between
    ''' calls.
    ''' </summary>
    Public Function quanxian(ByVal chuangtiming As String) As Boolean
        ' The default is False, so any string without a match denies access.
        quanxian = False
        ' `InStr` returns the 1-based position of the first match, or 0 when there is none or when
        ' the searched string is empty or Nothing. For example, with ";Member;MemberStat;" the
        ' token ";Member;" is found at position 1, so the result is True. The token ";Consume;"
        ' gives 0, so the result is False. The token ";MemberStat;" is found at position 8.
        ' Because each token carries a semicolon on both ends, ";Member;" cannot match inside
        ' ";MemberStat;". The rule is that each name in the stored string must have a semicolon on
        ' both sides, including the first and last names.
        If InStr(MK.adminquanxian(Me.Tag("ADMIN_ID")), chuangtiming) > 0 Then
            quanxian = True
        End If
    End Function
#End Region

End Class
