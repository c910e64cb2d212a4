''' <summary>
''' 修改密码
''' </summary>
Public Class xiugaimima

    ''' <summary>
    ''' The button and the Enter key in TextBoxX1 both run the same check, jiancezhuce.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Call jiancezhuce()
    End Sub

    ''' <summary>
    ''' Listeners receive "NO" at the start of every check and "YES" only when the typed password
    ''' matches.
    ''' </summary>
    Public Event xiugaimima1(ByVal Passwordxg As String)     '定义传出的事件 
    Private mydb As New CallaFen.CallaFen(OleConn, "Commission_set_up")
    Private dt As New DataTable

    Public Sub jiancezhuce()
        ' "NO" is raised first, so a listener treats every check as failed unless "YES" follows.
        RaiseEvent xiugaimima1("NO")
        dt = mydb.Find("", "", "")
        If TextBoxX1.Text.Trim <> "" Then
            If dt.Rows.Count > 0 Then
                ' An empty stored password ends the check without any message or "YES".
                If dt.Rows(0)("Commission_Password").ToString <> "" Then
                    Dim tt As String
                    tt = CStr(dt.Rows(0)("Commission_Password").ToString())
                    ' The stored value is comma-separated; field 0 holds a number that becomes one
                    ' character, for example 1050 / 15 - 5 = 65 gives "A".
                    Dim tts() As String = tt.Split(",")
                    Dim p1 As String = ""
                    Dim p2 As String = ""

                    If tts(0) <> "" Then
                        p1 = Trim(CStr(Chr(tts(0) / 15 - 5)))
                    End If
                    Dim s() As String = tt.Split(",")
                    ' Each later non-empty field overwrites p2, so only the last one is kept and
                    ' appended after p1.
                    For i As Integer = 0 To s.Length - 1
                        If i <> 0 Then
                            If tts(i) <> "" Then
                                p2 = Trim(tts(i))
                            End If
                        End If
                    Next
                    Dim p As String = p1 + p2
                    If TextBoxX1.Text.Trim = p Then
                        RaiseEvent xiugaimima1("YES")
                        ' The form closes only after "YES" has been raised.
                        Me.Close()
                    Else
                        MsgBox("   密码不正确,请重新输入！ ", MsgBoxStyle.Information, "密码错误")
                        TextBoxX1.Focus()
                        Exit Sub
                    End If
                End If
            Else
                ' This message shows when the table has no rows.
                MsgBox("   没有设置该密码！ ", MsgBoxStyle.Information, "未设置密码")
            End If
        Else
            MsgBox("   密码为空，请输入密码！ ", MsgBoxStyle.Information, "未输入密码")
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Closing here raises no event beyond any earlier "NO".
        Me.Close()
    End Sub

    Private Sub TextBoxX1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxX1.KeyPress
        If e.KeyChar = Chr(13) Then
            Call jiancezhuce()
        End If
    End Sub


End Class
