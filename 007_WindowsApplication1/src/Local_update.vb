Imports CallaFen.CallaFen
Public Class Local_update
    ''' <summary>
    ''' Both wrappers and dt are built when the form is created, so SYS_INFO is read once here. Both
    ''' handlers use only dt's first row, which must exist.
    ''' </summary>
    Dim myif As New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "SYS_INFO")
    Dim mysa As New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "SYS_ADMIN")
    Dim dt As DataTable = myif.Find("", "", "")
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim ht As New Hashtable
        ' The checks run in order: registration code, then the prompt text, then the answer, then
        ' the admin password. Each failure shows its own message and most also move focus to the
        ' box concerned.
        If zhuchema.Text.Trim <> "" And zhuchema.Text.Trim = dt.Rows(0).Item("Reg_No").ToString Then
            If mimatishi.Text.Trim <> "" Then
                If baohuhuida.Text.Trim <> "" Then
                    If baohuhuida.Text.Trim = dt.Rows(0).Item("Question_to_answer").ToString Then
                        ' This reads the row whose ADMIN_ID is 'admin' and compares its
                        ' ADMIN_PASSWORD with the denglu text, which, unlike the other boxes, is
                        ' not trimmed.
                        Dim sdt As DataTable = mysa.Find("", "ADMIN_ID ='admin'", "")
                        If denglu.Text = sdt.Rows(0).Item("ADMIN_PASSWORD") Then
                            ' After every check passes, ValDate, UserType and MAC are set to empty
                            ' strings through Update with an empty second argument.
                            ht.Add("ValDate", "")
                            ht.Add("UserType", "")
                            ht.Add("MAC", "")
                            myif.Update(ht, "")
                            MsgBox("  本地注册信息更新成功！ ", MsgBoxStyle.Information, "更新成功")
                        Else
                            MsgBox("  您输入的密码错误,请重新输入！ ", MsgBoxStyle.Information, "密码错误")
                            denglu.Focus()
                        End If
                    Else
                        MsgBox("  回答问题错误,请重新输入！ ", MsgBoxStyle.Information, "回答错误")
                        baohuhuida.Focus()
                    End If
                Else
                    MsgBox("  请输入问题回答！ ", MsgBoxStyle.Information, "密保回答")
                    baohuhuida.Focus()
                End If
            Else
                MsgBox("   对不起,您没有设置密码保护！ ", MsgBoxStyle.Information, "未设置密保")
            End If
        Else
            MsgBox("   注册码不正确，请重新输入！ ", MsgBoxStyle.Information, "注册码错误")
            zhuchema.Focus()
        End If

    End Sub

    Private Sub Local_update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The prompt comes from Question_prompts, and ButtonX1 reads an empty prompt as no
        ' protection being set.
        mimatishi.Text = dt.Rows(0).Item("Question_prompts").ToString
        zhuchema.Focus()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
