Imports System.IO

Public Class DataBackSet1
    Private mydb As New CallaFen.CallaFen(MK.OleConn, "MEMBER")

    Public Sub New()
        InitializeComponent()
        ' The form has no border, so the top picture serves as the drag handle. Dragging starts on
        ' MouseDown and continues through MouseMove until MouseUp.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If SavaPathFile.Text = "" Then
            MsgBox("  数据库保存路径及名称为空，请设定数据库备份名称！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "数据备份/恢复")
            Exit Sub
        End If
        ' Overwrite is allowed because replacing an existing file was already confirmed in
        ' OpenFileDialog1_FileOk.
        File.Copy(MK.DbName, SavaPathFile.Text, True)
        MsgBox("  数据库备份成功！" & vbCrLf & vbCrLf & "  备份路径：" & SavaPathFile.Text & "    ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "数据备份/恢复")
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        OpenFileDialog1.Filter = "数据库文件(*.mdb)|*.mdb"
        OpenFileDialog1.ShowDialog()
        SavaPathFile.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' OpenFileDialog1 has CheckFileExists off, so a new backup name can be typed. Here the user
    ''' confirms before an existing file is overwritten. Setting Cancel to True keeps the dialog
    ''' open so another name can be picked.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        If File.Exists(OpenFileDialog1.FileName) Then
            If MsgBox("    文件" & OpenFileDialog1.FileName & "存在，确定要覆盖它？", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "数据备份/恢复") = MsgBoxResult.Ok Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = False
        End If

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        OpenFileDialog2.Filter = "数据库文件(*.mdb)|*.mdb"
        OpenFileDialog2.ShowDialog()
        SavaPathFile1.Text = OpenFileDialog2.FileName
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If SavaPathFile1.Text = "" Then
            MsgBox("  请选择以前备份的数据文件！", MsgBoxStyle.Information, "数据备份/恢复")
            Exit Sub
        End If
        If MsgBox("    还原数据库，现在所有数据会被替换、丢失！    " & vbCrLf & vbCrLf & "    确定要还原数据库吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "数据备份/恢复") = MsgBoxResult.Yes Then
            ' The current database file is replaced in place, and no copy of it is kept. The
            ' program has to be restarted afterwards.
            File.Copy(SavaPathFile1.Text, MK.DbName, True)
            MsgBox("    数据库恢复成功，请重新启动系统！     ", MsgBoxStyle.Information, "数据备份/恢复")
        End If
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Me.Tag must be set by the caller to something indexed by "ADMIN_ID". The check ignores
        ' case and surrounding spaces, so " Admin " passes as well.
        If Me.Tag("ADMIN_ID").ToString.ToLower.Trim <> "admin" Then
            MsgBox("    对不起!您不是[admin]帐户不能使用该功能！   ", MsgBoxStyle.Information, "错误提醒")
            Exit Sub
        End If
        Call LoadVwList()
    End Sub

    Public Sub LoadVwList()
        Dim myTable As New DataTable
        Dim mySQL As String
        Dim i, memberId As Integer
        Dim objHash As Hashtable
        mySQL = "select * from MEMBER "
        myTable = mydb.Find(mySQL)
        ' An empty MEMBER table uploads nothing and only shows a message.
        If myTable.Rows.Count > 0 Then
            For i = 0 To myTable.Rows.Count - 1
                objHash = New Hashtable
                objHash.Add("MEMBER_NO", myTable.Rows(i).Item("MEMBER_NO").ToString)
                objHash.Add("BONUS", myTable.Rows(i).Item("BONUS").ToString)
                objHash.Add("MEMBER_GRADE_ID", myTable.Rows(i).Item("MEMBER_GRADE_ID").ToString)
                objHash.Add("LEAVING_DEAL_TIMES", myTable.Rows(i).Item("LEAVING_DEAL_TIMES").ToString)
                objHash.Add("BALANCE", myTable.Rows(i).Item("BALANCE").ToString)
                objHash.Add("SEX", myTable.Rows(i).Item("SEX").ToString)
                objHash.Add("MEMBER_NAME", myTable.Rows(i).Item("MEMBER_NAME").ToString)
                objHash.Add("MEMBER_PASSWORD", myTable.Rows(i).Item("MEMBER_PASSWORD").ToString)
                objHash.Add("IDENTITY_NO", myTable.Rows(i).Item("IDENTITY_NO").ToString)
                objHash.Add("IDENTITY_TYPE", myTable.Rows(i).Item("IDENTITY_TYPE").ToString)
                objHash.Add("MOBILE_NO", myTable.Rows(i).Item("MOBILE_NO").ToString)
                objHash.Add("TEL", myTable.Rows(i).Item("TEL").ToString)
                objHash.Add("EMAIL", myTable.Rows(i).Item("EMAIL").ToString)
                objHash.Add("QQ", myTable.Rows(i).Item("QQ").ToString)
                objHash.Add("BIRTHDAY_YEAR", myTable.Rows(i).Item("BIRTHDAY_YEAR").ToString)
                objHash.Add("COMPANY", myTable.Rows(i).Item("COMPANY").ToString)
                objHash.Add("ADDRESS", myTable.Rows(i).Item("ADDRESS").ToString)
                objHash.Add("VALIDITY_DATE", myTable.Rows(i).Item("VALIDITY_DATE").ToString)
                objHash.Add("CUSTOM_C1", myTable.Rows(i).Item("CUSTOM_C1").ToString)
                objHash.Add("CUSTOM_C2", myTable.Rows(i).Item("CUSTOM_C2").ToString)
                objHash.Add("CUSTOM_C3", myTable.Rows(i).Item("CUSTOM_C3").ToString)
                objHash.Add("CUSTOM_C4", myTable.Rows(i).Item("CUSTOM_C4").ToString)
                objHash.Add("COMMENT", myTable.Rows(i).Item("COMMENT").ToString)
                objHash.Add("REG_DATE", myTable.Rows(i).Item("REG_DATE").ToString)
                ' Every uploaded record is set to "Y", whatever state it had locally.
                objHash.Add("MEMBER_STATE", "Y")
                ' The MEMBER_ID is looked up by matching both the name and the number. Single
                ' quotes are doubled so they stay inside the SQL literals, so O'Neil becomes
                ' O''Neil.
                memberId = MK.GetFeileValue("MEMBER", "MEMBER_ID", "MEMBER_NAME='" & Replace(objHash("MEMBER_NAME"), "'", "''") & "' and MEMBER_NO='" & Replace(objHash("MEMBER_NO"), "'", "''") & "'")
                objHash.Add("MEMBER_ID", memberId)
                MK.AddSQL("MEMBER", objHash, "")
            Next
            myTable = Nothing
            ' When a For loop ends, i is left one past the last index, so it equals the row count.
            ' For example, 3 rows leave i = 3.
            MsgBox("   会员上传数据成功，您目前上传的数据为：" & i & " 条    ", MsgBoxStyle.Information, "会员数据上传")
        Else
            MsgBox("   对不起！没有需要上传的会员数据    ", MsgBoxStyle.Information, "错误提示")
        End If
    End Sub

    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Int32, ByVal dwFlags As Int32) As Boolean
    Private Const AW_HOR_POSITIVE As Int32 = &H1
    Private Const AW_HOR_NEGATIVE As Int32 = &H2
    Private Const AW_VER_POSITIVE As Int32 = &H4
    Private Const AW_VER_NEGATIVE As Int32 = &H8
    Private Const AW_CENTER As Int32 = &H10
    Private Const AW_HIDE As Int32 = &H10000
    Private Const AW_ACTIVATE As Int32 = &H20000
    Private Const AW_SLIDE As Int32 = &H40000
    Private Const AW_BLEND As Int32 = &H80000


    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' The form fades out over 100 ms before it closes.
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim mypos As Point
            mypos = Me.PointToScreen(New Point(e.X, e.Y))
            ' The grab point plus the caption and border heights are subtracted from the cursor
            ' position. For example, a grab at (10, 5) with a caption of 23 and a border of 1 puts
            ' the form 10 left of and 29 above the cursor.
            mypos.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = mypos
        End If
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' PictureBox5 sits exactly over PictureBox4 and is shown only while hovered. Clicking either
    ''' picture closes the form.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
    Private Sub DataBackSet1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form fades in over 200 ms when it is shown.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
    End Sub

    Dim oOriginalRegion As Region = Nothing
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point
End Class
