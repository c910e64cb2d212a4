' Fills three reminder lists when the form loads: members whose solar or lunar birthday is today,
' unfinished event alerts due today or later, and reservations due today or later. Each list is
' read through a TableDatabase over one shared Access connection. Every list row keeps its source
' DataRow in Tag, which the double-click handlers read back to open a member dialog. The birthday
' list also shows whether an SMS already went to the member's mobile today, by scanning today's
' send history. Three labels open dialog forms that live as long as this form and are disposed
' with it.
Imports System.Data.OleDb

Public Class RoutineRemind

  ''' <summary>
  ''' The Access file is expected beside the executable, and the Jet 4.0 OLE DB provider reads it.
  ''' </summary>
  Dim ku As String = System.Windows.Forms.Application.StartupPath & "\MkData.mdb"
  Dim Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ku
  ''' <summary>
  ''' One connection object is shared by every TableDatabase here, including the one HasSmsSentToday
  ''' builds on each call.
  ''' </summary>
  Dim OleConn As New OleDbConnection(Connstr)
  Dim bc As New OleDbCommand
  Dim mydb As New TableDatabase(OleConn, "MEMBER")
  Dim mysj As New TableDatabase(OleConn, "EVENT_ALERT")
  Dim myyy As New TableDatabase(OleConn, "Member_Reservation")

  ''' <summary>
  ''' These dialogs are built once with the form and reused by each label click;
  ''' RoutineRemind_Disposed releases them.
  ''' </summary>
  Private WithEvents Birthday1 As New Birthday1
  Private WithEvents CEvent1 As New CEvent1
  Private WithEvents MemberReservation1 As New MemberReservation1

  Private Sub RoutineRemind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Each loader clears and refills only its own list, so the three calls do not depend on each
    ' other's order.
    LoadBirthdayReminders()
    Eventreminder()
    GetExpireyuyue()
  End Sub
  Public Sub LoadBirthdayReminders()

    Dim dt As New DataTable '定义向数据库查找数据集
    Dim i As Integer '循环控制Integer
    Dim lvitem As ListViewItem '定义ListView的项目
    Dim c As New LORRIDEX.Turndate
    Dim shaixuan1 As String
    ' Solar members match when the day and month of BIRTHDAY_YEAR equal today's, and a null or "0"
    ' Calendar_Judgment marks the solar calendar. The year is ignored, so a 1990-05-12 birthday
    ' matches every May 12.
    shaixuan1 = "  Day(BIRTHDAY_YEAR)=day(date()) and month(BIRTHDAY_YEAR)=month(date()) and (Calendar_Judgment is null or Calendar_Judgment='0')"

    ' A member whose Lunar_Calendar text equals the string nlgl returns for today is listed only
    ' when Calendar_Judgment selects the lunar calendar; solar members match on day and month.
    dt = mydb.Find("", shaixuan1 & "Or (Lunar_Calendar='" & c.nlgl(Now, False, False) & "' and not (Calendar_Judgment is null or Calendar_Judgment='0'))", " ")


    ListViewEx2.Items.Clear()
    For i = 0 To dt.Rows.Count - 1
      lvitem = New ListViewItem '创建新的项目
      lvitem.Text = dt.Rows(i).Item("MEMBER_ID")
      lvitem.SubItems.Add(dt.Rows(i).Item("MEMBER_NAME")) '访客姓名
      ' SEX "0" shows male and "1" female. Any other value, including a null read as "", adds a
      ' blank cell so the later columns stay aligned.
      If dt.Rows(i).Item("SEX").ToString = "0" Then
        lvitem.SubItems.Add("男")
      ElseIf dt.Rows(i).Item("SEX").ToString = "1" Then
        lvitem.SubItems.Add("女")
      Else
        lvitem.SubItems.Add("")
      End If


      ' Same test as the query: a null Calendar_Judgment becomes "" through ToString and counts as
      ' solar, so the birthday column shows whichever value made the row match.
      If dt.Rows(i).Item("Calendar_Judgment").ToString = "0" Or dt.Rows(i).Item("Calendar_Judgment").ToString = "" Then
        lvitem.SubItems.Add(dt.Rows(i).Item("BIRTHDAY_YEAR")) '生日
      Else
        lvitem.SubItems.Add(dt.Rows(i).Item("Lunar_Calendar")) '生日
      End If


      ' Runs one history query per member row. The status is the fifth column: Text is
      ' SubItems(0), then name, sex and birthday, so index 4 is the cell just added, which turns
      ' red when sent.
      If HasSmsSentToday(dt.Rows(i).Item("MOBILE_NO").ToString) = False Then
        lvitem.SubItems.Add("未发送")
        lvitem.SubItems(4).ForeColor = Color.Black
      Else
        lvitem.SubItems.Add("已发送")
        lvitem.SubItems(4).ForeColor = Color.Red
      End If

      ' The double-click handler reads MEMBER_ID back from this row.
      lvitem.Tag = dt.Rows(i)
      ListViewEx2.Items.Add(lvitem)
    Next
    dt = Nothing
    lvitem = Nothing
  End Sub
  Public Sub Eventreminder()

    Dim dt As New DataTable '定义向数据库查找数据集
    Dim i As Integer '循环控制Integer
    Dim lvitem As ListViewItem '定义ListView的项目

    Dim shaixuan As String
    ' DateDiff('d',ALERT_DATE,date()) is today minus the alert date in days, so <=0 keeps alerts
    ' due today or later. An alert for tomorrow gives -1 and is listed; yesterday's gives 1 and is
    ' not.
    shaixuan = "  DateDiff('d',ALERT_DATE,date())<=0 and EVENT_STATUS = '" & "未完成" & "' "
    dt = mysj.Find("", shaixuan, " ")


    ListViewEx1.Items.Clear()
    For i = 0 To dt.Rows.Count - 1
      lvitem = New ListViewItem '创建新的项目
      lvitem.Text = dt.Rows(i).Item("TITLE").ToString
      lvitem.SubItems.Add(dt.Rows(i).Item("CONTENT"))
      lvitem.SubItems.Add(dt.Rows(i).Item("ALERT_DATE"))
      lvitem.SubItems.Add(dt.Rows(i).Item("EVENT_STATUS"))
      lvitem.Tag = dt.Rows(i)
      ListViewEx1.Items.Add(lvitem)
    Next
    dt = Nothing
    lvitem = Nothing
  End Sub

  Public Sub GetExpireyuyue()

    Dim dt As New DataTable '定义向数据库查找数据集
    Dim i As Integer '循环控制Integer
    Dim lvitem As ListViewItem '定义ListView的项目

    Dim shaixuan As String
    ' Same date rule as Eventreminder, applied to reservations whose status is 预约.
    shaixuan = "  DateDiff('d',ALERT_DATE,date())<=0 and EVENT_STATUS = '" & "预约" & "' "
    dt = myyy.Find("", shaixuan, " ")

    ListViewEx3.Items.Clear()


    For i = 0 To dt.Rows.Count - 1
      lvitem = New ListViewItem '创建新的项目
      lvitem.Text = dt.Rows(i).Item("MEMBER_NAME").ToString
      lvitem.SubItems.Add(dt.Rows(i).Item("MOBILE_NO"))
      lvitem.SubItems.Add(dt.Rows(i).Item("PRODUCT_NAME"))
      lvitem.SubItems.Add(dt.Rows(i).Item("GUIDE_NAME"))
      lvitem.SubItems.Add(dt.Rows(i).Item("ALERT_DATE"))
      lvitem.SubItems.Add(dt.Rows(i).Item("EVENT_STATUS"))
      lvitem.SubItems.Add(dt.Rows(i).Item("COMMENT"))
      lvitem.Tag = dt.Rows(i)
      ListViewEx3.Items.Add(lvitem)
    Next
    dt = Nothing
    lvitem = Nothing
  End Sub

  Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
    Birthday1.ShowDialog()
  End Sub

  Private Sub Label1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
    ' MouseMove turns the label red and MouseLeave restores black, giving a hover highlight;
    ' Label2 and Label3 repeat this.
    Label1.ForeColor = Color.Black
  End Sub

  Private Sub Label1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
    Label1.ForeColor = Color.Red
  End Sub

  Private Sub ListViewEx2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx2.DoubleClick
    ' Only the first selected item is used. A separate Birthday1 instance is loaded with that
    ' member and disposed after its modal dialog closes, leaving the shared Birthday1 field
    ' untouched.
    If sender.SelectedItems.count > 0 Then
      Dim huiyuanid As Integer
      huiyuanid = CType(sender.SelectedItems(0).tag, DataRow).Item("MEMBER_ID")
      Dim huiyuanjiludan As New Birthday1

      huiyuanjiludan.LoadMember(huiyuanid)
      huiyuanjiludan.ShowDialog()
      huiyuanjiludan.Dispose()
    End If
  End Sub

  ''' <summary>
  ''' hysj is the member's mobile number. Selects today's rows from SMS_SEND_HISTORY (day difference
  ''' 0) and stops at the first receiver field that contains the number; with no rows it returns
  ''' False.
  ''' </summary>
  Public Function HasSmsSentToday(ByVal hysj As String) As Boolean
    Dim dt As DataTable
    Dim i As Integer
    Dim jilushuju As New TableDatabase(OleConn, "SMS_SEND_HISTORY")
    HasSmsSentToday = False
    dt = New DataTable
    dt = jilushuju.Find("", "DateDiff('d',SEND_DATETIME,#" & Date.Today.ToShortDateString & "#)=0", "")
    If dt.Rows.Count > 0 Then
      For i = 0 To dt.Rows.Count - 1
        If ContainsPhoneNumber(dt.Rows(i).Item("RECEIVE_MOBILE_NO").ToString, hysj) = True Then
          HasSmsSentToday = True
          Exit For
        End If
      Next
    End If

  End Function

  Public Function ContainsPhoneNumber(ByVal leirong As String, ByVal shouji As String) As Boolean
    ContainsPhoneNumber = False
    ' InStr matches any substring, so a number inside a longer list of receivers counts. An empty
    ' shouji never matches, so a member with no mobile number reads as not sent.
    If shouji <> "" AndAlso InStr(leirong, shouji) > 0 Then
      ContainsPhoneNumber = True
    End If
  End Function

  Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
    CEvent1.ShowDialog()
  End Sub

  Private Sub Label2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.MouseLeave
    Label2.ForeColor = Color.Black
  End Sub

  Private Sub Label2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove
    Label2.ForeColor = Color.Red
  End Sub

  Private Sub ListViewEx1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.DoubleClick
    ' Any exception while reading MEMBER_ID or showing the dialog is caught and dropped, so a
    ' failed double-click does nothing.
    Try
      If sender.SelectedItems.count > 0 Then
        Dim huiyuanid As Integer
        huiyuanid = CType(sender.SelectedItems(0).tag, DataRow).Item("MEMBER_ID")
        Dim huiyuanjiludan As New Birthday1

        huiyuanjiludan.LoadMember(huiyuanid)
        huiyuanjiludan.ShowDialog()
      End If
    Catch ex As Exception

    End Try
  End Sub

  Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
    MemberReservation1.ShowDialog()
  End Sub

  Private Sub Label3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.MouseLeave
    Label3.ForeColor = Color.Black
  End Sub

  Private Sub Label3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove
    Label3.ForeColor = Color.Red
  End Sub

  ''' <summary>
  ''' Forms shown with ShowDialog are not disposed when they close, so the three shared dialogs are
  ''' released here together with their owner.
  ''' </summary>
  Private Sub RoutineRemind_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
    Birthday1.Dispose()
    CEvent1.Dispose()
    MemberReservation1.Dispose()
  End Sub
End Class
