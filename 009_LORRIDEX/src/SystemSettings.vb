''' <summary>
''' Works as a settings menu. Each feature has a pair of controls, _1 and _2, and both controls'
''' clicks go to one handler. That handler asks quanxian whether the current operator's permission
''' string holds the feature's token, then opens the matching dialog modally, or opens the
''' tishikuang1 prompt instead. Each dialog is created once as a field when this form is built and
''' is reused on every click. The operator identity travels in Me.Tag, which quanxian indexes by
''' "ADMIN_ID", so Tag must be set before any click. Paired mouse handlers turn the _2 control red
''' on hover and black on leave.
''' </summary>
Public Class SystemSettings

#Region "定义窗体对象"
    ''' <summary>
    ''' Created once per SystemSettings instance. ShowDialog hides a form on close rather than
    ''' disposing it, so this same object, with whatever state it kept, is shown again on every
    ''' later click.
    ''' </summary>
    Private WithEvents BaseSet1 As New BaseSet1
    '说明：操作员设置，是系统操作员或部门人员的增删改查
    Private WithEvents CaoZuoYuanSet2 As New CaoZuoYuanSet2
    '说明：会员分类设置，是VIP会员，普通会员分类的增删改查
    Private WithEvents MemberTypeSet1 As New MemberTypeSet1
    '说明：员工提成设置
    Private WithEvents CommissionSetUp1 As New CommissionSetUp1
    Private WithEvents Stage_Commission1 As New Stage_Commission1
    '说明：皮肤测试设置，一个疗程，几个月等数字的设置
    Private WithEvents TestSetup1 As New TestSetup1
    ''' <summary>
    ''' DataBackSet1 and BaseSet1 are the only dialogs here that receive this form's Tag before they
    ''' open.
    ''' </summary>
    Private WithEvents DataBackSet1 As New DataBackSet1
    Private WithEvents DataClear1 As New DataClear1
    Private WithEvents MsmSet1 As New MsmSet1
    '说明：员工职称设置
    Private WithEvents Employees_Classified1 As New Employees_Classified1
    ''' <summary>
    ''' One prompt instance serves all ten features and is shown modally whenever quanxian returns
    ''' False.
    ''' </summary>
    Private WithEvents tishikuang1 As New tishikuang
#End Region
    ''' <summary>
    ''' Clicking either control of the pair runs the same permission check and opens the same
    ''' dialog. The other nine click handlers follow this pattern, each with its own token and
    ''' dialog.
    ''' </summary>
    Private Sub jibeishezhi_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles jibeishezhi_1.Click, jibeishezhi_2.Click
        If quanxian(";BaseSet;") Then
            ' Set on every open because the dialog object is reused, so the picture box starts
            ' hidden whatever an earlier session left it as.
            BaseSet1.PictureBox5.Visible = False
            BaseSet1.Tag = Me.Tag ' 密码提示问题/回答 read the operator from Tag
            BaseSet1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Both controls share this handler, but only jibeishezhi_2 changes colour, so leaving
    ''' jibeishezhi_1 also turns the _2 control black.
    ''' </summary>
    Private Sub jibeishezhi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles jibeishezhi_1.MouseLeave, jibeishezhi_2.MouseLeave
        jibeishezhi_2.ForeColor = System.Drawing.Color.Black
    End Sub
    ''' <summary>
    ''' MouseMove fires again and again while the pointer moves, so red is reassigned on each
    ''' movement and stays until MouseLeave runs.
    ''' </summary>
    Private Sub jibeishezhi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles jibeishezhi_1.MouseMove, jibeishezhi_2.MouseMove
        jibeishezhi_2.ForeColor = System.Drawing.Color.Red
    End Sub
    Private Sub caozuoyuan_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles caozuoyuan_1.Click, caozuoyuan_2.Click
        ' The token here is ";CaoZuoYuanSet1;" while the dialog field is CaoZuoYuanSet2. The
        ' permission string must contain the token exactly as written, not the form's name.
        If quanxian(";CaoZuoYuanSet1;") Then
            CaoZuoYuanSet2.PictureBox5.Visible = False
            CaoZuoYuanSet2.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If


    End Sub
    Private Sub caozuoyuan_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles caozuoyuan_1.MouseLeave, caozuoyuan_2.MouseLeave
        caozuoyuan_2.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub caozuoyuan_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles caozuoyuan_1.MouseMove, caozuoyuan_2.MouseMove
        caozuoyuan_2.ForeColor = System.Drawing.Color.Red
    End Sub

    ''' <summary>
    ''' Same check-then-open pattern, keyed on ";MemberTypeSet;".
    ''' </summary>
    Private Sub fenleishezhi_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fenleishezhi_1.Click, fenleishezhi_2.Click
        If quanxian(";MemberTypeSet;") Then
            MemberTypeSet1.PictureBox5.Visible = False
            MemberTypeSet1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub
    Private Sub fenleishezhi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fenleishezhi_1.MouseLeave, fenleishezhi_2.MouseLeave
        fenleishezhi_2.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub fenleishezhi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fenleishezhi_1.MouseMove, fenleishezhi_2.MouseMove
        fenleishezhi_2.ForeColor = System.Drawing.Color.Red
    End Sub
    ''' <summary>
    ''' The commission dialog opens only when the operator's permission string contains
    ''' ";CommissionSetUp;".
    ''' </summary>
    Private Sub yuangongticheng_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles yuangongticheng_1.Click, yuangongticheng_2.Click
        If quanxian(";CommissionSetUp;") Then
            CommissionSetUp1.PictureBox5.Visible = False
            CommissionSetUp1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub yuangongticheng_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles yuangongticheng_1.MouseLeave, yuangongticheng_2.MouseLeave
        yuangongticheng_2.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub yuangongticheng_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles yuangongticheng_1.MouseMove, yuangongticheng_2.MouseMove
        yuangongticheng_2.ForeColor = System.Drawing.Color.Red
    End Sub

    ''' <summary>
    ''' Gated separately from the commission dialog above, so an operator can hold either permission
    ''' without the other.
    ''' </summary>
    Private Sub fenjieduan_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fenjieduan_1.Click, fenjieduan_2.Click
        If quanxian(";Stage_Commission;") Then
            Stage_Commission1.PictureBox5.Visible = False
            Stage_Commission1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub fenjieduan_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fenjieduan_1.MouseLeave, fenjieduan_2.MouseLeave
        fenjieduan_2.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub fenjieduan_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fenjieduan_1.MouseMove, fenjieduan_2.MouseMove
        fenjieduan_2.ForeColor = System.Drawing.Color.Red
    End Sub

    ''' <summary>
    ''' Same pattern, keyed on ";TestSetup;".
    ''' </summary>
    Private Sub pifuceshi_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pifuceshi_1.Click, pifuceshi_2.Click
        If quanxian(";TestSetup;") Then
            TestSetup1.PictureBox5.Visible = False
            TestSetup1.ShowDialog()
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

    ''' <summary>
    ''' Gets Me.Tag before ShowDialog, so the dialog sees the same operator record as this form.
    ''' </summary>
    Private Sub shujubeifen_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shujubeifen_1.Click, shujubeifen_2.Click
        If quanxian(";DataBackSet;") Then
            DataBackSet1.PictureBox5.Visible = False
            DataBackSet1.Tag = Me.Tag ' 会员数据上传 reads the operator from Tag
            DataBackSet1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub shujubeifen_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shujubeifen_1.MouseLeave, shujubeifen_2.MouseLeave
        shujubeifen_2.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub shujubeifen_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shujubeifen_1.MouseMove, shujubeifen_2.MouseMove
        shujubeifen_2.ForeColor = System.Drawing.Color.Red
    End Sub

    ''' <summary>
    ''' Opens the data clear dialog only for operators whose permission string contains
    ''' ";DataClear;". No confirmation is asked here before it opens.
    ''' </summary>
    Private Sub shujuqingli_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles shujuqingli_1.Click, shujuqingli_2.Click
        If quanxian(";DataClear;") Then
            DataClear1.PictureBox5.Visible = False
            DataClear1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub shujuqingli_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shujuqingli_1.MouseLeave, shujuqingli_2.MouseLeave
        shujuqingli_2.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub shujuqingli_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shujuqingli_1.MouseMove, shujuqingli_2.MouseMove
        shujuqingli_2.ForeColor = System.Drawing.Color.Red
    End Sub

    ''' <summary>
    ''' Same pattern, keyed on ";MsmSet;".
    ''' </summary>
    Private Sub duanxingshezhi_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles duanxingshezhi_1.Click, duanxingshezhi_2.Click
        If quanxian(";MsmSet;") Then
            MsmSet1.PictureBox5.Visible = False
            MsmSet1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If

    End Sub
    Private Sub duanxingshezhi_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles duanxingshezhi_1.MouseLeave, duanxingshezhi_2.MouseLeave
        duanxingshezhi_2.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub duanxingshezhi_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles duanxingshezhi_1.MouseMove, duanxingshezhi_2.MouseMove
        duanxingshezhi_2.ForeColor = System.Drawing.Color.Red
    End Sub

    ''' <summary>
    ''' The last feature pair, keyed on ";Employees_Classified;". Its hover handlers below colour
    ''' only yuangongzhicheng_2.
    ''' </summary>
    Private Sub yuangongzhicheng_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles yuangongzhicheng_1.Click, yuangongzhicheng_2.Click
        If quanxian(";Employees_Classified;") Then
            Employees_Classified1.PictureBox5.Visible = False
            Employees_Classified1.ShowDialog()
        Else
            tishikuang1.ShowDialog()
        End If
    End Sub
    Private Sub yuangongzhicheng_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles yuangongzhicheng_1.MouseLeave, yuangongzhicheng_2.MouseLeave
        yuangongzhicheng_2.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub yuangongzhicheng_1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles yuangongzhicheng_1.MouseMove, yuangongzhicheng_2.MouseMove
        yuangongzhicheng_2.ForeColor = System.Drawing.Color.Red
    End Sub
    ''' <summary>
    ''' Returns True when the permission string that MK.adminquanxian yields for Me.Tag("ADMIN_ID")
    ''' contains chuangtiming anywhere. Callers wrap each token in semicolons so a name cannot match
    ''' inside a longer one. For example, with permissions ";BaseSet;DataClear;", InStr finds
    ''' ";DataClear;" at position 9, giving True, while ";Data;" gives 0 and so False.
    ''' </summary>
    Public Function quanxian(ByVal chuangtiming As String) As Boolean
        Dim sl As Boolean = False
        ' Me.Tag is read late-bound with a string key, so Tag must hold an object indexable by
        ' "ADMIN_ID". If Tag is Nothing, this line raises an error instead of returning False.
        ' InStr is 1-based and returns 0 when the token is absent.
        If InStr(MK.adminquanxian(Me.Tag("ADMIN_ID")), chuangtiming) > 0 Then
            sl = True
        End If
        Return sl
    End Function
End Class
