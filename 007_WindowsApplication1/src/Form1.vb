' Shows the help text stored in Prompt.dll in the startup folder, and uses the first line of that
' file as a show/hide marker bound to the checkbox. On load, zhenghuanduqu shows the text after
' that first line, and xianshi then sets the checkbox from it. Toggling the checkbox rewrites the
' first line with an N or Y marker.
Imports System.IO
Imports System.Text
Public Class Form1
    ''' <summary>
    ''' Set only when zhenghuanduqu fails, so Form1_Load skips xianshi and shows only one
    ''' missing-file message.
    ''' </summary>
    Private bangzhuCuowu As Boolean = False

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.Text = ""
        zhenghuanduqu()
        If bangzhuCuowu Then Return
        xianshi()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    ''“逐字逐行读取文件”
    Public Sub danhuang()
        Dim path As String = Application.StartupPath & "\Prompt.dll"
        Dim strtext_all As String = ""
        Dim strtext_line As String

        Dim aFile As FileStream
        aFile = File.OpenRead(path)
        Dim sr As StreamReader = New StreamReader(aFile, System.Text.Encoding.Default)
        aFile.Seek(0, SeekOrigin.Begin)
        strtext_line = ""
        Do While sr.Peek() > -1
            ' Tests the text gathered so far, not the new line: lines "a", "b。", "c", "d" become
            ' "ab。c" CrLf "d" CrLf.
            If InStr(strtext_all, "。") > 0 Then
                strtext_all = strtext_all & sr.ReadLine() & ControlChars.CrLf
            Else
                strtext_all = strtext_all & sr.ReadLine()
            End If

        Loop

        RichTextBox1.Text = strtext_all
        sr.Close()
        aFile.Close()
    End Sub

    Public Sub zhenghuanduqu()
        Try
            Dim sPath As String = Application.StartupPath + "\\Prompt.dll"
            Dim SbText As String = File.ReadAllText(sPath, System.Text.Encoding.GetEncoding("gb2312"))
            ' Mid is 1-based, so the text shown starts at character 18. This skips the
            ' 15-character marker {DONOTSHOW="N"} and its 2-character CrLf.
            Dim helpText As String = Mid(SbText, 18, Len(SbText))
            RichTextBox1.Text = helpText
        Catch ex As Exception
            bangzhuCuowu = True
            MsgBox("    对不起，没有找到程序帮助文件！   ", MsgBoxStyle.Information, "帮助文件错误")
            Me.Close()
        End Try

    End Sub

    Public Sub tianjia()
        Dim path As String = Application.StartupPath & "\Prompt.dll"

        Dim aFile As FileStream
        ' OpenWrite does not truncate, so these ASCII bytes overwrite only the marker and line
        ' break at the start and leave the help text after them in place.
        aFile = File.OpenWrite(path)
        Dim sr As StreamWriter = New StreamWriter(aFile)
        aFile.Seek(0, SeekOrigin.Begin)
        sr.WriteLine("{DONOTSHOW=""N""}")
        sr.Close()
        aFile.Close()
    End Sub

    Public Sub cc()
        Dim path As String = Application.StartupPath & "\Prompt.dll"

        Dim aFile As FileStream
        aFile = File.OpenWrite(path)
        Dim sr As StreamWriter = New StreamWriter(aFile)
        aFile.Seek(0, SeekOrigin.Begin)
        sr.WriteLine("{DONOTSHOW=""Y""}")
        sr.Close()
        aFile.Close()
    End Sub

    Public Sub xianshi()
        Dim sPath As String = Application.StartupPath + "\\Prompt.dll"
        Try
            Dim SbText As String = File.ReadAllText(sPath, System.Text.Encoding.GetEncoding("gb2312"))
            ' The 16 characters take in the marker plus the trailing CR, which Trim strips before
            ' the comparison.
            Dim kua As String = Mid(SbText, 1, 16)
            If kua.Trim = "{DONOTSHOW=""N""}" Then
                CheckBoxX1.Checked = True
            Else
                CheckBoxX1.Checked = False
            End If
        Catch ex As Exception
            MsgBox("    对不起，没有找到程序帮助文件！   ", MsgBoxStyle.Information, "帮助文件错误")
            Me.Close()
        End Try

    End Sub

    Private Sub CheckBoxX1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxX1.CheckedChanged
        Select Case CheckBoxX1.CheckState
            Case CheckState.Checked
                tianjia()
            ' An indeterminate state leaves the file unchanged.
            Case CheckState.Indeterminate

            Case CheckState.Unchecked
                cc()
        End Select
    End Sub

End Class
