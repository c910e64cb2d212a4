' Lists stored incoming-call records from TelShow, deletes the selected one, and searches by
' number fragment, date range, or both. Load and search both pass a table from myts.Find to
' loadlv, which appends the rows and enables the delete button once any item is shown. Deleting
' the last item disables the button again.
Option Strict Off
Imports System.Data.OleDb
Imports CALNELIA.Commonality
Imports CallaFen
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports System.Windows.Forms
Imports DevComponents.DotNetBar.Controls
Imports System.Data

Public Class telshow
    Dim myts As New CallaFen.CallaFen(CALNELIA.OleConn, "TelShow")
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow

    Private Sub ButtonItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CALNELIA.OleConn.State = ConnectionState.Open Then
            CALNELIA.OleConn.Close()
        End If
    End Sub

    ''将读取出的来电记录加载到列表中
    Sub loadlv(ByVal dt As DataTable)

        ' Each row becomes one item holding MEMBER_NAME, then TelNo and TelDate as subitems 1 and
        ' 2, the indexes the delete handler reads back. Rows are appended, so the search clears
        ' the list first.
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim item As ListViewItem = New ListViewItem '创建行对象
            item.Text = dt.Rows(i).Item("MEMBER_NAME").ToString
            item.SubItems.Add(dt.Rows(i).Item("TelNo"))
            item.SubItems.Add(dt.Rows(i).Item("TelDate"))
            Me.ListViewEx1.Items.Add(item)
        Next
        If Me.ListViewEx1.Items.Count > 0 Then
            ButtonX1.Enabled = True
        End If

    End Sub


    Private Sub telshow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim al As New DataTable
        al = myts.Find("TelNo,TelDate,MEMBER_NAME", "", "")
        loadlv(al)
        teltNameOrNo.Focus()
    End Sub


    ''删除选定的来电记录
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If ListViewEx1.SelectedItems.Count > 0 Then
            ' Only the first selected item is used, even if several are selected.
            Dim telNo As String = ListViewEx1.SelectedItems(0).SubItems(1).Text
            ' The filter matches by number and call time (TelShow has no key), so only the
            ' selected call is deleted and its row leaves the list.
            AccessHandle.ExeTSql("Delete From TelShow where TelNo=? and TelDate=?", New Object() {telNo, CDate(ListViewEx1.SelectedItems(0).SubItems(2).Text)})
            ListViewEx1.Items.Remove(ListViewEx1.SelectedItems(0))
            MsgBox("   来电记录[" & telNo & "],删除成功！  ", MsgBoxStyle.Information, Title:="来电提醒")
        Else
            MsgBox("   请选中来电记录后，再移除该记录！ ", MsgBoxStyle.Information, Title:="来电提醒")
        End If
        If ListViewEx1.Items.Count < 1 Then
            ButtonX1.Enabled = False
        End If
    End Sub

    ''查找用户输入的手机号码是否有来电记录
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim al As New DataTable
        ' For example, the same day in both pickers gives 0, so only the number filter applies,
        ' while an end date two days later gives 2 and adds the date range. A negative difference
        ' falls to the prompt branch.
        Dim dayDiff As Integer = DateDiff(DateInterval.Day, ALERT_DATE1.Value, DateTimeInput1.Value) '判断开始日期与结束日期相差的天数 > 0,表示所选是一个范围，反之所选是一天
        Dim dif As String
        dif = " DateDiff('d',# ALERT_DATE1.Value #,# DateTimeInput1.Value #)"
        ''根据用户输入的号码查找出相应的记录
        If teltNameOrNo.Text <> "" And dayDiff = 0 Then
            ' Quotes are doubled so the typed text stays inside the LIKE literal. The % on both
            ' sides matches it anywhere in the number.
            al = myts.Find("TelNo,TelDate,MEMBER_NAME", "TelNo like '%" & Replace(teltNameOrNo.Text, "'", "''") & "%'", "")
            ListViewEx1.Items.Clear()
        ElseIf teltNameOrNo.Text <> "" And dayDiff > 0 Then
            ' Both dates use Access # literals, and both bounds are inclusive.
            al = myts.Find("TelNo,TelDate,MEMBER_NAME", "TelNo like'%" & Replace(teltNameOrNo.Text, "'", "''") & "%' and TelDate>= #" & ALERT_DATE1.Value & "# and TelDate<= #" & DateTimeInput1.Value & "#", "")
            ListViewEx1.Items.Clear()
        ElseIf teltNameOrNo.Text = "" And dayDiff > 0 Then
            al = myts.Find("TelNo,TelDate,MEMBER_NAME", "TelDate>=#" & ALERT_DATE1.Value & "# and TelDate<=#" & DateTimeInput1.Value & "#", "")
            ListViewEx1.Items.Clear()
        Else
            ' Here al stays empty, so loadlv adds nothing and the current list is kept.
            MsgBox("请输入您要查询的记录！", MsgBoxStyle.Information, Title:="查询提醒")
        End If
        loadlv(al)
    End Sub
End Class
