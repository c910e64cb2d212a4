' Lists members whose birthday falls on a chosen day or in a chosen month. It collects their
' mobile numbers into one comma-separated string, then either sends one greeting text to all of
' them or exports the grid to a spreadsheet. A day search uses only LoadVwList, which checks both
' solar and lunar birthdays. A month search runs LoadVwList for solar birthdays first, then
' LoadVwList1, which appends lunar matches below those rows starting at the row index kept in
' xuhao. OleConn is shared: it is opened when the form loads and closed when the form is disposed.
Imports CallaFen
Imports System.Threading

Public Class Birthday1
    ''' <summary>
    ''' Every query goes to the Member table over the shared OleConn, with the filter text passed as
    ''' the second argument of Find.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "Member")
    ''' <summary>
    ''' Read once when the form is built and used only for the signature; the send handler rereads
    ''' the other settings through MK.loadSysInfo.
    ''' </summary>
    Dim SysInfo As DataRow = MK.loadSysInfo()
    ''' <summary>
    ''' Comma-separated mobile numbers of the rows in the grid; LoadVwList rebuilds it and
    ''' LoadVwList1 extends it, and ButtonX4 sends to it.
    ''' </summary>
    Dim TelList As String = ""
    ''' <summary>
    ''' Row count left by LoadVwList. After the For loop, i equals Rows.Count, and it stays 0 when
    ''' there are no rows, so LoadVwList1 writes its first row at this index.
    ''' </summary>
    Dim xuhao As Integer = 0
    Dim shouji As String = ""
    Dim caozuoyuan1 As String = ""

    ''' <summary>
    ''' 动画效果
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" _
(ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' Flags for AnimateWindow; the form fades in with AW_BLEND Or AW_ACTIVATE and fades out with
    ''' AW_BLEND Or AW_HIDE.
    ''' </summary>
    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000

    Public Sub New()
        InitializeComponent()
        ' PictureBox1_MouseDown has no Handles clause, so dragging can only start through this
        ' handler.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub Birthday_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub Birthday_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        MyBase.UpdateStyles()

        ' Opened here and closed in Birthday_Disposed, so the connection stays open for the life
        ' of the form.
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()

        DateMonth.Text = Now.Month.ToString
        DateDay.Text = Now.Day.ToString
    End Sub

    ''' <summary>
    ''' 将数据集表加载到列表
    ''' </summary>
    Public Sub LoadVwList(ByVal StrWhere As String, ByVal feilei As String)
        Dim datalist As New DataTable
        Dim DataGridViewRowX As System.Windows.Forms.DataGridViewRow
        Dim i As Integer, birthdayText As String = ""
        Dim clndr1 As Turndate = New Turndate() ' 获取农历日期
        birthdayText = ""
        ' With feilei "1", the chosen month and day are joined to the current year (month 3, day
        ' 15 gives "<year>-3-15"), and nlgl turns that date into the lunar text to match.
        If feilei = "1" Then
            birthdayText = Now.Year.ToString + "-" & DateMonth.SelectedItem.ToString + "-" & DateDay.SelectedItem.ToString
            ' "Or" follows StrWhere with no space, so StrWhere must end in ")" or a space. A
            ' member whose Calendar_Judgment selects the lunar calendar and whose Lunar_Calendar
            ' equals this year's lunar form of the chosen date matches too.
            datalist = mydb.Find("", StrWhere + "Or (Lunar_Calendar='" & clndr1.nlgl(CDate(birthdayText), False, False) & "' and not (Calendar_Judgment is null or Calendar_Judgment='0'))", "")
        Else
            ' With any other feilei value, only the caller's filter is used and no lunar match is
            ' added here.
            datalist = mydb.Find("", StrWhere, "")
        End If
        ' The grid and TelList are cleared first, so grid row i lines up with result row i.
        DataGridViewX1.Rows.Clear()
        TelList = ""
        For i = 0 To datalist.Rows.Count - 1
            DataGridViewX1.Rows().Add()
            DataGridViewRowX = Me.DataGridViewX1.Rows(i)
            DataGridViewRowX.Cells(0).Value = datalist.Rows(i)("MEMBER_NO").ToString
            DataGridViewRowX.Cells(1).Value = datalist.Rows(i)("MEMBER_NAME").ToString
            DataGridViewRowX.Cells(2).Value = datalist.Rows(i)("TEL").ToString
            DataGridViewRowX.Cells(3).Value = datalist.Rows(i)("MOBILE_NO").ToString
            DataGridViewRowX.Cells(4).Value = datalist.Rows(i)("EMAIL").ToString
            ' Calendar_Judgment "0", or null (which ToString turns into ""), marks a solar
            ' birthday; any other value shows the stored lunar text instead.
            If datalist.Rows(i)("Calendar_Judgment").ToString = "0" Or datalist.Rows(i)("Calendar_Judgment").ToString = "" Then
                DataGridViewRowX.Cells(5).Value = datalist.Rows(i)("BIRTHDAY_YEAR").ToString
            Else
                DataGridViewRowX.Cells(5).Value = datalist.Rows(i)("Lunar_Calendar").ToString
            End If
            DataGridViewRowX.Cells(6).Value = datalist.Rows(i)("ADDRESS").ToString

            If datalist.Rows(i)("MOBILE_NO").ToString <> "" Then TelList = TelList & datalist.Rows(i)("MOBILE_NO").ToString & ","
        Next
        ' The trailing comma is cut only when the string is longer than 10 characters; one
        ' 11-digit number plus its comma is 12 characters and is trimmed to 11.
        If TelList.Length > 10 Then
            TelList = Mid(TelList, 1, TelList.Length - 1)
        End If
        xuhao = i
        datalist = Nothing
        DataGridViewRowX = Nothing
    End Sub

    Public Sub LoadVwList1()
        Dim datalist As DataTable
        datalist = Nothing
        Dim i1 As Integer = 0
        Dim i As Integer, j As Integer, birthdayText As String = ""
        Dim clndr1 As Turndate = New Turndate() ' 获取农历日期
        Dim DataGridViewRowX As System.Windows.Forms.DataGridViewRow
        birthdayText = ""
        datalist = New DataTable()
        shouji = ""
        ' Walks every day of the chosen month in the current year, running one query per day, so
        ' month 2 of a leap year runs 29 queries.
        For j = 1 To System.DateTime.DaysInMonth(Now.Year, CInt(DateMonth.SelectedItem.ToString))
            birthdayText = Now.Year.ToString & "-" & DateMonth.SelectedItem.ToString & "-" & j
            ' This filter matches on Lunar_Calendar alone and does not check Calendar_Judgment,
            ' unlike LoadVwList.
            datalist = mydb.Find("", " Lunar_Calendar='" & clndr1.nlgl(CDate(birthdayText), False, False) & "'", "")
            If datalist.Rows.Count > 0 Then

                For i = 0 To datalist.Rows.Count - 1
                    DataGridViewX1.Rows().Add()
                    ' i1 counts the rows this method adds across all days, so new rows follow the
                    ' xuhao rows LoadVwList left. The grid must hold exactly those rows first.
                    DataGridViewRowX = Me.DataGridViewX1.Rows(xuhao + i1)
                    DataGridViewRowX.Cells(0).Value = datalist.Rows(i)("MEMBER_NO").ToString
                    DataGridViewRowX.Cells(1).Value = datalist.Rows(i)("MEMBER_NAME").ToString
                    DataGridViewRowX.Cells(2).Value = datalist.Rows(i)("TEL").ToString
                    DataGridViewRowX.Cells(3).Value = datalist.Rows(i)("MOBILE_NO").ToString
                    DataGridViewRowX.Cells(4).Value = datalist.Rows(i)("EMAIL").ToString
                    DataGridViewRowX.Cells(5).Value = datalist.Rows(i)("Lunar_Calendar").ToString
                    DataGridViewRowX.Cells(6).Value = datalist.Rows(i)("ADDRESS").ToString
                    If datalist.Rows(i)("MOBILE_NO").ToString <> "" Then shouji = shouji & datalist.Rows(i)("MOBILE_NO").ToString & ","
                    i1 = i1 + 1
                Next
            End If
            datalist = Nothing
            DataGridViewRowX = Nothing
        Next

        ' Uses the same trailing-comma rule as LoadVwList.
        If shouji.Length > 10 Then
            shouji = Mid(shouji, 1, shouji.Length - 1)
        End If

        If shouji <> "" Then
            ' TelList already lost its own trailing comma in LoadVwList, so one comma joins the
            ' two lists.
            TelList = If(TelList = "", shouji, TelList & "," & shouji)
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Finds solar birthdays on the chosen day. The filter ends in ")", which LoadVwList needs
        ' before it appends its lunar "Or" clause.
        LoadVwList(" Day(BIRTHDAY_YEAR)=" & DateDay.SelectedItem.ToString & " and Month(BIRTHDAY_YEAR)= " & DateMonth.SelectedItem.ToString & " and (Calendar_Judgment is null or Calendar_Judgment='0')", "1")

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Must run before LoadVwList1, because it clears the grid, resets TelList and sets xuhao;
        ' feilei "0" leaves the lunar matches to LoadVwList1.
        LoadVwList("  Month(BIRTHDAY_YEAR)= " & DateMonth.SelectedItem.ToString & " and (Calendar_Judgment is null or Calendar_Judgment='0')", "0")
        LoadVwList1()
    End Sub

    Public Sub caozuoyuan(ByVal czy As String)
        caozuoyuan1 = czy
    End Sub
    ''' <summary>
    ''' 发送短信
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click

        Dim sendContent As String = Context.Text
        ' The message must have at least three characters after trimming.
        If sendContent.Trim.Length < 3 Then
            MsgBox("  短信内容不能低于三个字！    ", MsgBoxStyle.Information, "会员生日")
            Exit Sub
        End If

        ' Returns with no message when the numbers come to fewer than 11 characters, which is less
        ' than one 11-digit number.
        If TelList.Trim.Length < 11 Then
            Exit Sub
        End If
        ' The signature is added after the length checks, so the 62-character count in
        ' Context_TextChanged does not include it.
        sendContent &= SysInfo.Item("SMS_SEND_NAME").ToString()
        ' Platform "1" or empty sends through Cmsm, "2" sends through bayouduanxing, and any other
        ' value sends nothing.
        If MK.loadSysInfo.Item("SMS_Platform").ToString = "1" Or MK.loadSysInfo.Item("SMS_Platform").ToString = "" Then
            Dim sms As Cmsm = New Cmsm(MK.loadSysInfo.Item("SMS_ACCOUT").ToString, MK.loadSysInfo.Item("SMS_PASSWORD").ToString, TelList, sendContent, "生日祝福短信", caozuoyuan1)
            ' BatchSend runs on its own thread with the arguments held in sms, so the form stays
            ' responsive. The "2" branch below runs on the UI thread.
            Dim sendThread As Thread = New Thread(AddressOf sms.BatchSend)
            sendThread.Start()
        ElseIf MK.loadSysInfo.Item("SMS_Platform").ToString = "2" Then
            Dim gh As New bayouduanxing
            gh.duanxinglr(TelList, sendContent, "生日祝福短信", caozuoyuan1)
            gh.bayoudx(MK.loadSysInfo.Item("SMS_ACCOUT").ToString, MK.loadSysInfo.Item("SMS_PASSWORD").ToString, sendContent, TelList, "Y")
        End If
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Dim f As String = ""
        ' The default name is built from today's year, month and day, each followed by its unit
        ' character; no extension is added here.
        SaveFileDialog1.FileName = "会员生日_" & DateAndTime.Year(Now) & "年" & DateAndTime.Month(Now) & "月" & DateAndTime.Day(Now) & "日"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            f = SaveFileDialog1.FileName
            DataToExecl(Me.DataGridViewX1, f)
        End If
    End Sub

    Private Sub Context_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Context.KeyPress
        Dim charData As Char
        charData = e.KeyChar

        ' Once no characters remain, only control keys get through.
        If CDbl(SyZS.Text) <= 0 And Not Char.IsControl(charData) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Context_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Context.TextChanged
        ' Shows the remaining count as 62 minus the trimmed length; pasted text can push it below
        ' zero, for example 70 characters gives -8.
        SyZS.Text = CStr(62 - Context.Text.Trim.Length)
    End Sub
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub
    ''' <summary>
    ''' 窗体移动
    ''' </summary>
    Dim oPointClicked As New System.Drawing.Point(0, 0)
    Dim oOriginalRegion As System.Drawing.Region = Nothing
    ''' <summary>
    ''' Set by MouseDown on PictureBox1 and cleared by MouseUp, so the form only moves while the
    ''' button is held down.
    ''' </summary>
    Dim bFormDragging As Boolean = False
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As System.Drawing.Point
            ' Converts the cursor to screen coordinates, then subtracts the grab point plus the
            ' caption and border height, so the point first clicked stays under the cursor.
            oPointMoveTo = Me.PointToScreen(New System.Drawing.Point(e.X, e.Y))
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + System.Windows.Forms.SystemInformation.CaptionHeight + _
            System.Windows.Forms.SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    '关闭按钮
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' Hovering over PictureBox4 or PictureBox5 shows PictureBox5, and leaving PictureBox5
        ' hides it again; clicking either box closes the form.
        PictureBox5.Visible = True
    End Sub
    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

End Class
