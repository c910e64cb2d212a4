' Lists members whose birthdays fall on a chosen day or month, exports that grid to a file and
' sends them a greeting SMS. Loading the form opens the shared OleConn and preselects today's
' month and day, and disposing it closes the connection. A day search fills the grid through
' LoadVwList alone. A month search runs LoadVwList and then LoadVwList1, which appends
' lunar-calendar matches below the solar ones using the row count left in xuhao. Both searches
' build TelList, a comma-separated string of mobile numbers, which the send button passes to the
' SMS platform chosen by the SMS_Platform setting.
Imports DevComponents.DotNetBar
Imports CallaFen
Imports System.Data
Public Class Birthday


    Dim mydb As New CallaFen.CallaFen(OleConn, "Member")
    Dim SysInfo As DataRow = loadSysInfo()
    Dim TelList As String = "" '保存所有查询出来的手机号码
    ''' <summary>
    ''' Holds the number of rows LoadVwList wrote, so LoadVwList1 knows which grid index to start
    ''' appending at.
    ''' </summary>
    Dim xuhao As Integer = 0
    ''' <summary>
    ''' Mobile numbers found by LoadVwList1, kept apart until they are merged into TelList.
    ''' </summary>
    Dim shouji As String = ""


    Private Sub Birthday_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub Birthday_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        Me.DateMonth.Text = Now.Month.ToString
        Me.DateDay.Text = Now.Day.ToString

    End Sub
    ''' <summary>
    ''' Replaces the grid with members matching StrWhere; when feilei is "1" it also includes
    ''' lunar-calendar members.
    ''' </summary>
    Sub LoadVwList(ByVal StrWhere As String, ByVal feilei As String)

        Dim dt1 As New DataTable

        Dim ii As Integer
        Dim row As DataGridViewRow

        '日期判断
        Dim shuju As String = ""
        Dim GLnl As New Turndate

        TelList = ""
        If feilei = "1" Then
            ' Builds the date without leading zeros, so month 3 and day 7 give "<year>-3-7", which
            ' is then passed to nlgl.
            shuju = Now.Year.ToString & "" & "-" & DateMonth.SelectedItem.ToString & "" & "-" & Me.DateDay.SelectedItem.ToString
            ' Adds lunar-calendar members whose Lunar_Calendar equals this year's chosen date after
            ' GLnl.nlgl, so lunar birthdays falling on that solar day are found too.
            dt1 = mydb.Find("", StrWhere + "Or (Lunar_Calendar='" & GLnl.nlgl(shuju, False, False) & "' and not (Calendar_Judgment is null or Calendar_Judgment='0'))", "")
        Else
            dt1 = mydb.Find("", StrWhere, "")
        End If

        ' Clearing first makes each search replace the previous result rather than add to it.
        DataGridViewX1.Rows.Clear()
        For ii = 0 To dt1.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            row = DataGridViewX1.Rows(ii)
            row.Cells(0).Value = dt1.Rows(ii)("MEMBER_NO").ToString() '会员卡号
            row.Cells(1).Value = dt1.Rows(ii)("MEMBER_NAME").ToString() '姓名
            row.Cells(2).Value = dt1.Rows(ii)("TEL").ToString() '固定电话
            row.Cells(3).Value = dt1.Rows(ii)("MOBILE_NO").ToString()  '手机
            row.Cells(4).Value = dt1.Rows(ii)("EMAIL").ToString() '电子邮箱
            ' A Calendar_Judgment of "0" or empty marks a solar birthday, so BIRTHDAY_YEAR is
            ' shown; any other value shows the stored Lunar_Calendar text.
            If dt1.Rows(ii)("Calendar_Judgment").ToString() = "0" Or dt1.Rows(ii)("Calendar_Judgment").ToString() = "" Then
                row.Cells(5).Value = dt1.Rows(ii)("BIRTHDAY_YEAR").ToString() '生日
            Else
                row.Cells(5).Value = dt1.Rows(ii)("Lunar_Calendar").ToString() '生日
            End If
            row.Cells(6).Value = dt1.Rows(ii)("ADDRESS").ToString() '地址
            If dt1.Rows(ii)("MOBILE_NO").ToString() <> "" Then
                TelList = TelList & dt1.Rows(ii)("MOBILE_NO").ToString() & ","
            End If
        Next
        ' Drops the trailing comma, but only when the string is longer than 10 characters; one
        ' 11-digit number plus its comma is 12 characters, so it is trimmed.
        If TelList.Length > 10 Then
            TelList = Mid(TelList, 1, TelList.Length - 1)
        End If
        ' After the For loop, ii equals dt1.Rows.Count (0 when nothing matched), which is the next
        ' free grid index.
        xuhao = ii
        dt1 = Nothing
        row = Nothing
    End Sub

    ''' <summary>
    ''' Appends lunar-birthday members for the chosen month without clearing the grid, so it must
    ''' run right after LoadVwList has set xuhao and TelList.
    ''' </summary>
    Sub LoadVwList1()

        Dim idx As Integer
        Dim row As DataGridViewRow

        Dim dt1 As DataTable
        Dim jishu As Integer = 0

        '日期判断
        Dim shuju As String = ""
        Dim GLnl As New Turndate
        Dim dayOfMonth As Integer = 1
        Dim dbt1 As New DataTable

        shouji = ""
        ' Runs one query per day of the chosen month in the current year, so a leap-year February
        ' gives 29 lookups.
        For dayOfMonth = 1 To DateTime.DaysInMonth(Now.Year, CInt(DateMonth.SelectedItem.ToString))

            shuju = Now.Year.ToString + "-" + DateMonth.SelectedItem.ToString + "" + "-" + dayOfMonth.ToString
            dt1 = mydb.Find("", " Lunar_Calendar='" & GLnl.nlgl(shuju, False, False) & "'", "")

            If dt1.Rows.Count > 0 Then
                For idx = 0 To dt1.Rows.Count - 1
                    DataGridViewX1.Rows.Add()
                    ' Offsets by xuhao so lunar rows land below the solar rows; jishu counts rows
                    ' added across all days.
                    row = DataGridViewX1.Rows(xuhao + jishu)
                    row.Cells(0).Value = dt1.Rows(idx)("MEMBER_NO").ToString() '会员卡号
                    row.Cells(1).Value = dt1.Rows(idx)("MEMBER_NAME").ToString() '姓名
                    row.Cells(2).Value = dt1.Rows(idx)("TEL").ToString() '固定电话
                    row.Cells(3).Value = dt1.Rows(idx)("MOBILE_NO").ToString()  '手机
                    row.Cells(4).Value = dt1.Rows(idx)("EMAIL").ToString() '电子邮箱
                    row.Cells(5).Value = dt1.Rows(idx)("Lunar_Calendar").ToString() '生日
                    row.Cells(6).Value = dt1.Rows(idx)("ADDRESS").ToString() '地址
                    If dt1.Rows(idx)("MOBILE_NO").ToString() <> "" Then shouji = shouji & dt1.Rows(idx)("MOBILE_NO").ToString() & ","
                    jishu = jishu + 1
                Next

            End If
            dt1 = Nothing
            row = Nothing

        Next
        If shouji.Length > 10 Then
            shouji = Mid(shouji, 1, shouji.Length - 1)
        End If
        ' Joins the lunar numbers onto any solar numbers with a single comma between the two
        ' lists.
        If shouji <> "" Then
            If TelList <> "" Then
                TelList = TelList + "," + shouji
            Else
                TelList = shouji
            End If
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The day search matches solar birthdays on the chosen day and month, and passes "1" so
        ' lunar members are added as well.
        LoadVwList(" Day(BIRTHDAY_YEAR)=" & Me.DateDay.SelectedItem.ToString + " and Month(BIRTHDAY_YEAR)= " & DateMonth.SelectedItem.ToString & " and (Calendar_Judgment is null or Calendar_Judgment='0')", "1")

    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click

        ' Passes "0" because the lunar rows for the whole month come from LoadVwList1 instead,
        ' which must run second.
        LoadVwList("  Month(BIRTHDAY_YEAR)= " & DateMonth.SelectedItem.ToString & " and (Calendar_Judgment is null or Calendar_Judgment='0')", "0")
        LoadVwList1()

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Dim cont As String = Me.Context.Text
        If cont.Trim.Length < 3 Then
            MsgBox("  短信内容不能低于三个字！    ", MsgBoxStyle.Information, "会员生日")
            Exit Sub
        End If
        ' Fewer than 11 characters cannot hold even one full mobile number, so nothing is sent and
        ' no message is shown.
        If TelList.Trim.Length < 11 Then
            Exit Sub
        End If

        cont += SysInfo("SMS_SEND_NAME").ToString
        Dim sm As Cmsm
        Dim sme As System.Threading.Thread
        ' A setting of "1" or empty sends through Cmsm.BatchSend on a new thread, so the handler
        ' returns without waiting; "2" records the batch and then sends it on the calling thread.
        If loadSysInfo()("SMS_Platform").ToString = "1" Or loadSysInfo()("SMS_Platform").ToString = "" Then '默认无名短信平台
            sm = New Cmsm(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, TelList, cont, "生日祝福短信", Me.Tag("ADMIN_ID"))
            sme = New System.Threading.Thread(AddressOf sm.BatchSend)
            sme.Start()
        ElseIf loadSysInfo()("SMS_Platform").ToString = "2" Then '筋斗云短信平台
            Dim dx As New bayouduanxing() '实例化对象这个程序才能用
            dx.duanxinglr(TelList, cont, "生日祝福短信", Me.Tag("ADMIN_ID")) '登记短信留底编号 
            dx.bayoudx(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, cont, TelList, "Y")

        End If


    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Dim fileName As String = ""
        ' The default name is built from today's year, month and day.
        Me.SaveFileDialog1.FileName = "会员生日_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            fileName = SaveFileDialog1.FileName
            DataToExecl(Me.DataGridViewX1, fileName)

        End If

    End Sub

    Private Sub Context_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Context.KeyPress
        Dim KeyAscii As Char = e.KeyChar
        ' Keys are accepted while the remaining count in SyZS is above zero, and control keys such
        ' as backspace and the "." character (code 46) are always accepted.
        If CDbl(SyZS.Text) > 0 Or Char.IsControl(KeyAscii) Or Asc(e.KeyChar) = 46 Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Context_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Context.TextChanged
        ' Remaining characters are 62 minus the trimmed length, so a 50-character message leaves
        ' 12.
        SyZS.Text = 62 - Context.Text.Trim.Length
    End Sub
End Class
