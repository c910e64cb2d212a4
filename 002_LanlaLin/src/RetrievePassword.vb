Imports System.Data.OleDb

''' <summary>
''' Form that shows the selected admin's stored password once the typed answer matches the answer
''' saved in SYS_INFO.
''' </summary>
Public Class RetrievePassword
    'SYS_INFO表 
    Dim mydd As New CallaFen.CallaFen(OleConn, "SYS_INFO")
    Dim mysa As New CallaFen.CallaFen(OleConn, "SYS_ADMIN")
    ''' <summary>
    ''' Filled when the form is created; only its first row is read, so one question and answer
    ''' serve every admin ID, and an empty SYS_INFO table makes Rows(0) fail on load.
    ''' </summary>
    Dim dt As DataTable = mydd.Find("", "", "")
    Dim chazhao1 As New DataTable

    Private Sub RetrievePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The ID list is filled first so xuanze already has a selection when zhaohui reads it.
        yonghumin()
        '把密码提示问题放入密码提示问题
        mimatishi.Text = dt.Rows(0).Item("Question_prompts").ToString
        huida.Focus()

    End Sub

    Private Sub tuichu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuichu.Click
        Me.Close()
    End Sub

    Private Sub zhaohui_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zhaohui.Click

        ' An empty prompt is treated as no password protection having been set.
        If mimatishi.Text.Trim <> "" Then

            If huida.Text.Trim <> "" Then
                ' Only the typed answer is trimmed, so a stored answer with surrounding spaces
                ' never matches.
                If huida.Text.Trim = dt.Rows(0).Item("Question_to_answer").ToString Then
                    '判断回答的问题是否和数据库一样

                    Dim chahsow As DataTable = mysa.Find("", "ADMIN_ID ='" & xuanze.SelectedItem.ToString.Replace("'", "''") & "'", "")

                    ' The ID came from SYS_ADMIN through yonghumin, so a matching row is expected.
                    xianshi.Text = chahsow.Rows(0).Item("ADMIN_PASSWORD").ToString
                    '把密码 显示密码保护恢复里面
                Else
                    MsgBox("  回答问题错误,请重新输入！ ", MsgBoxStyle.Information, "回答错误")
                    huida.Focus()
                End If
            Else
                MsgBox("  请输入问题回答！ ", MsgBoxStyle.Information, "密保回答")
                huida.Focus()
            End If
        Else
            MsgBox("   对不起,您没有设置密码保护！ ", MsgBoxStyle.Information, "未设置密保")

        End If
    End Sub

    Sub yonghumin()
        chazhao1 = chazhao()
        xuanze.Items.Clear()

        For Each drow As DataRow In chazhao1.Rows
            Dim cou As New DevComponents.Editors.ComboItem
            cou.Text = drow("ADMIN_ID")
            xuanze.Items.Add(cou)
        Next
        ' The first ID is chosen only when the list has items, because index 0 does not exist in
        ' an empty list.
        If xuanze.Items.Count > 0 Then
            xuanze.SelectedIndex = 0
        End If

        '选择默认第一个
    End Sub

    Function chazhao() As DataTable
        Return mysa.Find("ADMIN_ID", "", "")
    End Function
End Class
