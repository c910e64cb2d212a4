' Lists members whose birthday falls on a chosen day or in a chosen month, sends one greeting SMS
' to all their mobile numbers, and exports the grid to a spreadsheet. One OleDb connection to the
' Access file beside the executable is opened on Load. It is shared by the Member table wrapper
' and by every Sys_Info and SMS_SEND_HISTORY lookup, and closed on Disposed. The loaders fill
' DataGridViewX1 and build TelList, a comma-separated mobile list that ButtonX4 hands to the SMS
' provider chosen in Sys_Info. The window fades in and out through AnimateWindow and is dragged by
' PictureBox1.
Imports Microsoft.VisualBasic
Imports LORRIDEX
Imports System.Data.OleDb
Public Class Birthday1
    ''' <summary>
    ''' Win32 call that animates showing or hiding the window over dwTime milliseconds, using the
    ''' AW_ flags below combined with Or.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Const AW_HOR_POSITIVE = &H1
    Const AW_HOR_NEGATIVE = &H2
    Const AW_VER_POSITIVE = &H4
    Const AW_VER_NEGATIVE = &H8
    Const AW_CENTER = &H10
    Const AW_HIDE = &H10000
    Const AW_ACTIVATE = &H20000
    Const AW_SLIDE = &H40000
    Const AW_BLEND = &H80000

    ''' <summary>
    ''' The database file is expected in the application's startup folder.
    ''' </summary>
    Dim ku As String = System.Windows.Forms.Application.StartupPath & "\MkData.mdb"
    Dim Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ku
    Dim OleConn As OleDbConnection = New OleDbConnection(Connstr)
    ''' <summary>
    ''' Every member query in this form goes through this wrapper on the Member table and shares
    ''' OleConn.
    ''' </summary>
    Dim mydb As TableDatabase = New TableDatabase(OleConn, "Member")

    ''' <summary>
    ''' Field initializers run in declaration order, so this Sys_Info row is read during
    ''' construction, after OleConn exists but before Load opens it; ButtonX4 uses it only for the
    ''' sender signature.
    ''' </summary>
    Dim SysInfo As DataRow = loadSysInfo()
    ''' <summary>
    ''' Comma-separated mobile numbers of the rows currently loaded; ButtonX4 sends to exactly this
    ''' string.
    ''' </summary>
    Dim TelList As String = ""
    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Drag state shared by the PictureBox1 mouse handlers: set on MouseDown, read on MouseMove,
    ''' cleared on MouseUp.
    ''' </summary>
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point
    Private Sub Birthday_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closing only when open keeps disposal from touching a connection that was never opened.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub Birthday_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms before the date pickers are filled.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        ' The selectors start on today's month and day, so the buttons query today unless the user
        ' changes them.
        DateMonth.Text = Now.Month.ToString
        DateDay.Text = Now.Day.ToString
    End Sub

    Sub LoadVwList(ByVal StrWhere As String, ByVal feilei As String)
        Dim mysql As New DataTable
        Dim i As Integer
        Dim rowX As DataGridViewRow
        Dim riqi As String
        Dim turn As New LORRIDEX.Turndate
        riqi = ""
        TelList = ""
        ' feilei "1" means a single-day query that also matches lunar birthdays; any other value
        ' runs StrWhere unchanged.
        If feilei = "1" Then
            riqi = Now.Year.ToString & "-" & DateMonth.SelectedItem.ToString & "-" & DateDay.SelectedItem.ToString
            ' Rows whose Calendar_Judgment selects the lunar calendar and whose Lunar_Calendar
            ' equals the turn.nlgl result are added too. riqi always uses the current year, e.g.
            ' month 3, day 5 in 2024 gives "2024-3-5".
            mysql = mydb.Find("", StrWhere & "Or (Lunar_Calendar='" & turn.nlgl(CDate(riqi), False, False) & "' and not (Calendar_Judgment is null or Calendar_Judgment='0'))", "")
        Else
            mysql = mydb.Find("", StrWhere, "")
        End If
        ' Clearing first means row i of the grid is always the row just added for record i.
        With DataGridViewX1.Rows
            .Clear()
            For i = 0 To mysql.Rows.Count - 1
                .Add()
                rowX = .Item(i)
                rowX.Cells(0).Value = mysql.Rows(i).Item("MEMBER_NO").ToString
                rowX.Cells(1).Value = mysql.Rows(i).Item("MEMBER_NAME").ToString
                rowX.Cells(2).Value = mysql.Rows(i).Item("TEL").ToString
                rowX.Cells(3).Value = mysql.Rows(i).Item("MOBILE_NO").ToString
                rowX.Cells(4).Value = mysql.Rows(i).Item("EMAIL").ToString
                ' An empty or "0" Calendar_Judgment shows the stored birthday date; any other
                ' value shows the Lunar_Calendar text instead.
                If mysql.Rows(i).Item("Calendar_Judgment").ToString = "" Or mysql.Rows(i).Item("Calendar_Judgment").ToString = "0" Then
                    rowX.Cells(5).Value = mysql.Rows(i).Item("BIRTHDAY_YEAR").ToString
                Else
                    rowX.Cells(5).Value = mysql.Rows(i).Item("Lunar_Calendar").ToString
                End If
                rowX.Cells(6).Value = mysql.Rows(i).Item("ADDRESS").ToString
                ' Members with no mobile are listed but add nothing to TelList.
                If mysql.Rows(i).Item("MOBILE_NO").ToString <> "" Then TelList = TelList & mysql.Rows(i).Item("MOBILE_NO").ToString & ","
            Next
        End With
        ' Drops the trailing comma only when the list exceeds 10 characters: one 11-character
        ' number gives 12 characters, trimmed to 11, but a 10-character list keeps its comma.
        If TelList.Length > 10 Then
            TelList = Mid(TelList, 1, TelList.Length - 1)
        End If
        mysql = Nothing : rowX = Nothing
    End Sub
    ''' <summary>
    ''' Appends, without clearing, every member whose Lunar_Calendar equals the converted value of
    ''' any day in the selected month of the current year; Calendar_Judgment is not checked here.
    ''' </summary>
    Sub LoadVwList1()
        Dim mysql As DataTable
        Dim i As Integer
        Dim dayNo As Integer
        Dim rowX As DataGridViewRow
        Dim riqi As String
        Dim turn As New LORRIDEX.Turndate
        riqi = ""
        ' LoadVwList may have trimmed the last comma, so one is restored before more numbers are
        ' appended.
        If TelList <> "" AndAlso Not TelList.EndsWith(",") Then TelList = TelList & ","
        With DataGridViewX1.Rows
            ' One query per day: a 30-day month runs 30 Find calls, and a member can match only on
            ' the day whose conversion equals their Lunar_Calendar.
            For dayNo = 1 To Date.DaysInMonth(Now.Year, CInt(DateMonth.SelectedItem.ToString))
                mysql = New DataTable
                riqi = Now.Year.ToString & "-" & DateMonth.SelectedItem.ToString & "-" & dayNo
                mysql = mydb.Find("", " Lunar_Calendar='" & turn.nlgl(CDate(riqi), False, False) & "'", "")
                If mysql.Rows.Count > 0 Then
                    For i = 0 To mysql.Rows.Count - 1
                        .Add()
                        ' The grid is not cleared here, so the new row is taken from the end
                        ' rather than by index i.
                        rowX = .Item(.Count - 1)
                        rowX.Cells(0).Value = mysql.Rows(i).Item("MEMBER_NO").ToString
                        rowX.Cells(1).Value = mysql.Rows(i).Item("MEMBER_NAME").ToString
                        rowX.Cells(2).Value = mysql.Rows(i).Item("TEL").ToString
                        rowX.Cells(3).Value = mysql.Rows(i).Item("MOBILE_NO").ToString
                        rowX.Cells(4).Value = mysql.Rows(i).Item("EMAIL").ToString
                        rowX.Cells(5).Value = mysql.Rows(i).Item("Lunar_Calendar").ToString
                        rowX.Cells(6).Value = mysql.Rows(i).Item("ADDRESS").ToString
                        If mysql.Rows(i).Item("MOBILE_NO").ToString <> "" Then TelList = TelList & mysql.Rows(i).Item("MOBILE_NO").ToString & ","
                    Next
                End If
                mysql = Nothing
            Next
        End With
        ' Same trim rule as LoadVwList.
        If TelList.Length > 10 Then
            TelList = Mid(TelList, 1, TelList.Length - 1)
        End If
        rowX = Nothing
    End Sub
    '根据日期查询会员生日
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Solar birthdays on the selected day and month only; feilei "1" makes LoadVwList add
        ' lunar matches for the same day.
        LoadVwList(" Day(BIRTHDAY_YEAR)=" & DateDay.SelectedItem.ToString & " and Month(BIRTHDAY_YEAR)= " & DateMonth.SelectedItem.ToString & " and (Calendar_Judgment is null or Calendar_Judgment='0')", "1")
    End Sub

    '查询本月生日会员
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Solar birthdays anywhere in the month clear the grid first, then LoadVwList1 appends the
        ' lunar matches, so the call order matters.
        LoadVwList("  Month(BIRTHDAY_YEAR)= " & DateMonth.SelectedItem.ToString & " and (Calendar_Judgment is null or Calendar_Judgment='0')", "0")
        LoadVwList1()
    End Sub
    ''' <summary>
    ''' Writes one send-history record. MOBILE_NUM and SEND_NUM both count the comma-separated
    ''' pieces, so "a,b,c" records 3. The same hashtable goes to db.Add and to MkUtilities.AddSQL.
    ''' </summary>
    Sub MsmTongji1(ByVal RECEIVE_MOBILE_NO As String, ByVal SMS_CONTENT As String, ByVal SMS_TYPE As String, ByVal OPERATOR_ID As String)
        Dim db As TableDatabase = New TableDatabase(OleConn, "SMS_SEND_HISTORY")
        Dim content As New Hashtable
        content.Add("RECEIVE_MOBILE_NO", RECEIVE_MOBILE_NO)
        content.Add("SEND_DATETIME", Now.ToString)
        content.Add("MOBILE_NUM", RECEIVE_MOBILE_NO.Split(",").Length)
        content.Add("SEND_NUM", RECEIVE_MOBILE_NO.Split(",").Length)
        content.Add("SMS_CONTENT", SMS_CONTENT)
        content.Add("SMS_CONTENT_LENGTH", SMS_CONTENT.Length)
        content.Add("SMS_TYPE", SMS_TYPE)
        content.Add("OPERATOR_ID", OPERATOR_ID)
        db.Add(content)
        LORRIDEX.MkUtilities.AddSQL("SMS_SEND_HISTORY", content, "")
        content = Nothing : db = Nothing
    End Sub
    '生日祝福，群发信息
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Dim contect As String = Context.Text '短信内容
        ' Requires at least three characters after trimming spaces.
        If contect.Trim.Length < 3 Then
            MsgBox("  短信内容不能低于三个字！    ", MsgBoxStyle.Information, "会员生日")
            Exit Sub
        End If
        ' A list under 11 characters is dropped without a message, which also covers an empty
        ' TelList.
        If TelList.Trim.Length < 11 Then Exit Sub
        ' The signature comes from the row read at construction, while the platform and
        ' credentials below are read fresh on each loadSysInfo call.
        contect = contect & SysInfo("SMS_SEND_NAME").ToString
        ' Platform "1" or empty uses SmsSender and logs history only when tanchuangduanxin returns
        ' True; "2" uses bayouduanxing with no message box or MsmTongji1 call; other values send
        ' nothing.
        If loadSysInfo()("SMS_Platform").ToString = "1" Or loadSysInfo()("SMS_Platform").ToString = "" Then
            Dim uesXinWang As New LORRIDEX.SmsSender(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, TelList, contect, "生日祝福短信", "Tixingchuang")
            If uesXinWang.tanchuangduanxin() Then
                MsmTongji1(TelList, contect, "生日祝福短信", "Tixingchuang")
                MsgBox("   生日祝福信息发送成功！    ", MsgBoxStyle.Information, "发送成功")
            Else
                MsgBox("   生日祝福信息发送失败！    ", MsgBoxStyle.Information, "发送短消息")
            End If
        ElseIf loadSysInfo()("SMS_Platform").ToString = "2" Then
            Dim uesBayou As New LORRIDEX.bayouduanxing
            uesBayou.duanxinglr(TelList, contect, "生日祝福短信", "Tixingchuang")
            uesBayou.bayoudx(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, contect, TelList, "Y")
        End If

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Dim FileNaame As String = ""
        ' The default name joins the current year, month and day without zero padding.
        SaveFileDialog1.FileName = "会员生日_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            FileNaame = SaveFileDialog1.FileName
            MkUtilities.DataToExecl(DataGridViewX1, FileNaame)
        End If
    End Sub
    '限制短信所输入的文字
    Private Sub Context_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Context.KeyPress
        Dim inputKey As Char = e.KeyChar  ' 实际所输入的数据 
        ' A key passes if characters remain, if it is a control key such as backspace, or if it is
        ' '.' (code 46); otherwise it is swallowed. The label text is converted implicitly for the
        ' comparison.
        If CharCountLabel.Text > 0 Or Char.IsControl(inputKey) Or Asc(e.KeyChar) = 46 Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Context_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Context.TextChanged
        ' Remaining characters out of 62, counting the trimmed text, so leading and trailing
        ' spaces are free.
        CharCountLabel.Text = 62 - Context.Text.Trim.Length
    End Sub

    ''' <summary>
    ''' Handles both close images: a 100 ms fade-out, then Close, which leads to Disposed closing
    ''' the connection.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As System.Drawing.Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracts the grab point plus caption and border height. With the grab at client
            ' (50, 10), a caption of 23 and a border of 1, the form moves to the screen point
            ' minus (50, 34).
            oPointMoveTo.Offset(-oPointClicked.X, -(oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height))
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown


        ' Make sure we're clicking on the form
        Dim oPointClient As System.Drawing.Point
        ' Translates the PictureBox1 click into form client coordinates so the test below uses
        ' form space.
        oPointClient = Me.PointToClient(PictureBox1.PointToScreen(New Point(e.X, e.Y)))
        ' Dragging starts only when the click lies within the form's width and the top
        ' CaptionHeight pixels.
        If oPointClient.X >= 0 AndAlso oPointClient.X <= Me.Width AndAlso oPointClient.Y >= 0 AndAlso oPointClient.Y <= SystemInformation.CaptionHeight Then
            bFormDragging = True
            oPointClicked = oPointClient
        Else
            bFormDragging = False
        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub


    ''' <summary>
    ''' Hovering over PictureBox4 or PictureBox5 shows PictureBox5, and leaving PictureBox5 hides it
    ''' again, giving a hover image over the close button.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub
    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
    '加载系统信息
    Function loadSysInfo() As DataRow
        Dim db As TableDatabase = New TableDatabase(OleConn, "Sys_Info")
        ' Returns the first Sys_Info row; Rows(0) throws if the table is empty.
        loadSysInfo = db.Find("", "", "").Rows(0)
        db = Nothing
    End Function

    ''' <summary>
    ''' Loads one member by MEMBER_ID into a cleared grid and rebuilds TelList from it.
    ''' </summary>
    Sub LoadMember(ByVal huiyuanID As Integer)
        Dim mysql As New DataTable
        Dim kai As Integer
        Dim rowX As DataGridViewRow
        TelList = ""
        mysql = mydb.Find("", "MEMBER_ID =" & huiyuanID, "")
        With DataGridViewX1.Rows
            .Clear()
            For kai = 0 To mysql.Rows.Count - 1
                .Add()
                rowX = .Item(kai)
                rowX.Cells(0).Value = mysql.Rows(kai).Item("MEMBER_NO").ToString
                rowX.Cells(1).Value = mysql.Rows(kai).Item("MEMBER_NAME").ToString
                rowX.Cells(2).Value = mysql.Rows(kai).Item("TEL").ToString
                rowX.Cells(3).Value = mysql.Rows(kai).Item("MOBILE_NO").ToString
                rowX.Cells(4).Value = mysql.Rows(kai).Item("EMAIL").ToString
                If mysql.Rows(kai).Item("Calendar_Judgment").ToString = "" Or mysql.Rows(kai).Item("Calendar_Judgment").ToString = "0" Then
                    rowX.Cells(5).Value = mysql.Rows(kai).Item("BIRTHDAY_YEAR").ToString
                Else
                    rowX.Cells(5).Value = mysql.Rows(kai).Item("Lunar_Calendar").ToString
                End If
                rowX.Cells(6).Value = mysql.Rows(kai).Item("ADDRESS").ToString
                ' Unlike the list loaders, a comma is added even for an empty mobile, giving ","
                ' of length 1, which the trim below leaves as is and ButtonX4 then declines to
                ' send.
                TelList = TelList & mysql.Rows(kai).Item("MOBILE_NO").ToString & ","
            Next
        End With
        If TelList.Length > 10 Then
            TelList = Mid(TelList, 1, TelList.Length - 1)
        End If
        mysql = Nothing : rowX = Nothing
    End Sub
End Class
