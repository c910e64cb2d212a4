' Copies the whole database file to a chosen path as a backup and copies a chosen file back over
' it to restore, and also re-submits every row of the MEMBER table. The path text boxes
' SavaPathFile and SavaPathFile1 carry state between handlers. ButtonX1 fills the backup path,
' OpenFileDialog1_FileOk asks before an existing file is chosen, and ButtonX2 does the copy.
' ButtonX4 fills the restore path and ButtonX3 copies it over CALNELIA.DbName. ButtonX5 lets only
' the admin account run LoadVwList.
Imports System.io
Imports System.Data.OleDb
Imports CallaFen
Public Class DataBackSet
    ''' <summary>
    ''' Built once per form from CALNELIA.OleConn and "MEMBER"; LoadVwList reads through its Find.
    ''' </summary>
    Dim mydb As CallaFen.CallaFen = New CallaFen.CallaFen(CALNELIA.OleConn, "MEMBER")
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Only an empty box stops here; any other text goes straight to File.Copy.
        If SavaPathFile.Text = "" Then
            MsgBox("  数据库保存路径及名称为空，请设定数据库备份名称！", MsgBoxStyle.Information, "数据备份/恢复")
            Return
        End If
        ' Passing True replaces an existing file at the target without another prompt here; the
        ' overwrite question comes only from FileOk when the path was picked in the dialog.
        System.IO.File.Copy(CALNELIA.DbName, SavaPathFile.Text, True)
        MsgBox("  数据库备份成功！" + vbNewLine + vbNewLine + "  备份路径：" + SavaPathFile.Text + "    ", MsgBoxStyle.Information, "数据备份/恢复")
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        ' The filter is reset before each ShowDialog, so only .mdb files are listed.
        OpenFileDialog1.Filter = ("数据库文件(*.mdb)|*.mdb")

        OpenFileDialog1.ShowDialog()
        ' The dialog result isn't checked, so the box takes whatever FileName holds after the
        ' dialog closes.
        SavaPathFile.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Runs before the dialog closes on OK; setting e.Cancel to True keeps it open so another name
    ''' can be picked.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        If System.IO.File.Exists(OpenFileDialog1.FileName) Then
            If MsgBox("    文件" + OpenFileDialog1.FileName + "存在，确定要覆盖它？", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "数据备份/恢复") = MsgBoxResult.Ok Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click

        OpenFileDialog2.Filter = ("数据库文件(*.mdb)|*.mdb")

        OpenFileDialog2.ShowDialog()
        ' This path becomes the restore source used by ButtonX3.
        SavaPathFile1.Text = OpenFileDialog2.FileName
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If SavaPathFile1.Text = "" Then
            MsgBox("  请先选择以前备份的数据文件！", MsgBoxStyle.Information, "数据备份/恢复")
            Return
        End If
        ' The copy runs only on Yes; No leaves the current database file as it is.
        If MsgBox("    还原数据库，现在所有数据会被替换、丢失！    " & vbNewLine & vbNewLine & "    确定要还原数据库吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "数据备份/恢复") = MsgBoxResult.Yes Then
            ' Overwrites the file at CALNELIA.DbName in place; the next message asks the user to
            ' restart the system.
            System.IO.File.Copy(SavaPathFile1.Text, CALNELIA.DbName, True)
            MsgBox("    数据库恢复成功，请重新启动系统！     ", MsgBoxStyle.Information, "数据备份/恢复")
        End If
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' The tag value is lowercased and trimmed, so " Admin " passes; any other value returns
        ' before LoadVwList.
        If Me.Tag("ADMIN_ID").ToString().ToLower().Trim() <> "admin" Then
            MsgBox("    对不起!您不是[admin]帐户不能使用该功能！   ", MsgBoxStyle.Information, "错误提醒")
            Return
        End If

        Call LoadVwList()

    End Sub
    ''' <summary>
    ''' Copies 24 named columns of each row as strings into a Hashtable, sets MEMBER_STATE to "Y",
    ''' looks up MEMBER_ID by name and number, and hands each table to AddSQL for "MEMBER".
    ''' </summary>
    Sub LoadVwList()
        Dim memberTable As New DataTable
        Dim i, mId As Integer

        Dim str As String = ("select * from MEMBER ")
        memberTable = mydb.Find(str)
        ' With zero rows nothing is submitted and the else message is shown.
        If memberTable.Rows.Count > 0 Then
            For i = 0 To memberTable.Rows.Count - 1
                Dim hs As New Hashtable
                hs.Add("MEMBER_NO", memberTable.Rows(i)("MEMBER_NO").ToString())
                hs.Add("BONUS", memberTable.Rows(i)("BONUS").ToString())
                hs.Add("MEMBER_GRADE_ID", memberTable.Rows(i)("MEMBER_GRADE_ID").ToString())
                hs.Add("LEAVING_DEAL_TIMES", memberTable.Rows(i)("LEAVING_DEAL_TIMES").ToString())
                hs.Add("BALANCE", memberTable.Rows(i)("BALANCE").ToString())
                hs.Add("SEX", memberTable.Rows(i)("SEX").ToString())
                hs.Add("MEMBER_NAME", memberTable.Rows(i)("MEMBER_NAME").ToString())
                hs.Add("MEMBER_PASSWORD", memberTable.Rows(i)("MEMBER_PASSWORD").ToString())
                hs.Add("IDENTITY_NO", memberTable.Rows(i)("IDENTITY_NO").ToString())
                hs.Add("IDENTITY_TYPE", memberTable.Rows(i)("IDENTITY_TYPE").ToString())
                hs.Add("MOBILE_NO", memberTable.Rows(i)("MOBILE_NO").ToString())
                hs.Add("TEL", memberTable.Rows(i)("TEL").ToString())
                hs.Add("EMAIL", memberTable.Rows(i)("EMAIL").ToString())
                hs.Add("QQ", memberTable.Rows(i)("QQ").ToString())
                hs.Add("BIRTHDAY_YEAR", memberTable.Rows(i)("BIRTHDAY_YEAR").ToString())
                hs.Add("COMPANY", memberTable.Rows(i)("COMPANY").ToString())
                hs.Add("ADDRESS", memberTable.Rows(i)("ADDRESS").ToString())
                hs.Add("VALIDITY_DATE", memberTable.Rows(i)("VALIDITY_DATE").ToString())
                hs.Add("CUSTOM_C1", memberTable.Rows(i)("CUSTOM_C1").ToString())
                hs.Add("CUSTOM_C2", memberTable.Rows(i)("CUSTOM_C2").ToString())
                hs.Add("CUSTOM_C3", memberTable.Rows(i)("CUSTOM_C3").ToString())
                hs.Add("CUSTOM_C4", memberTable.Rows(i)("CUSTOM_C4").ToString())
                hs.Add("COMMENT", memberTable.Rows(i)("COMMENT").ToString())
                hs.Add("REG_DATE", memberTable.Rows(i)("REG_DATE").ToString())
                hs.Add("MEMBER_STATE", "Y")
                ' Single quotes are doubled so the where text stays valid, e.g. a'b becomes a''b.
                mId = GetFeileValue("MEMBER", "MEMBER_ID", "MEMBER_NAME='" & hs("MEMBER_NAME").ToString().Replace("'", "''") & "' and MEMBER_NO='" & hs("MEMBER_NO").ToString().Replace("'", "''") & "'")
                ' Unlike the other values, MEMBER_ID goes in as an Integer.
                hs.Add("MEMBER_ID", mId)
                Call AddSQL("MEMBER", hs, "")
            Next
            memberTable = Nothing
            ' After the loop, i is one past the last index, so it equals the row count: 3 rows run
            ' i = 0 to 2 and leave i = 3.
            MsgBox("   会员上传数据成功，您目前上传的数据为：" & i & " 条    ", MsgBoxStyle.Information, "会员数据上传")
        Else
            MsgBox("   对不起！没有需要上传的会员数据    ", MsgBoxStyle.Information, "错误提示")
        End If

    End Sub
End Class
