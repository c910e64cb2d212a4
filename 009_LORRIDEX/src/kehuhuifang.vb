' Lists customer return-visit records from the Veiw_Customers_New view in ListViewEx2, filled
' either by a date-range search or by a member chosen on a lookup page, and lets the user open,
' edit or export them. Both filling methods build identical rows and store the source DataRow in
' each item's Tag. The double-click handler reads that Tag, and the export writes out the rows
' currently in the list. The Load handler leaves the shared OleConn open before any search runs.
Imports System.Windows.Forms
Imports LORRIDEX.HelperClass
Public Class kehuhuifang
    Dim myts As New CallaFen.CallaFen(CALNELIA.OleConn, "Veiw_Customers_New")
    Dim mytb As New CallaFen.CallaFen(CALNELIA.OleConn, "Customers_New")
    ''' <summary>
    ''' Closing first and then reopening means the shared connection always ends up open, whatever
    ''' state an earlier form left it in.
    ''' </summary>
    Private Sub kehuhuifang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If CALNELIA.OleConn.State = ConnectionState.Open Then
            CALNELIA.OleConn.Close()
        End If
        If CALNELIA.OleConn.State = ConnectionState.Closed Then
            CALNELIA.OleConn.Open()
        End If
        ' The default search window runs from one month back to today.
        Me.DateTime_track.Value = Now.AddMonths(-1)
        Me.DateTime_track1.Value = Now
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        huiyuan_text1.Focus()
        '综合查询
        Call LoadVwList1()
    End Sub

    ''' <summary>
    ''' Fills the list with every visit for one member and ignores the date range. An empty name
    ''' shows a message and leaves the list as it was. IDNO goes into the filter without quotes, so
    ''' it is compared as a number.
    ''' </summary>
    Public Sub Memeber_ID(ByVal IDNO As String, ByVal HYXM As String) '从查询页返回的IDNO，HYXM
        Dim sufcou As Integer = 1
        Dim dtExc As New DataTable
        Dim vw As ListViewItem, i As Integer
        hyID.Text = IDNO
        huiyuan_text1.Text = HYXM
        Dim sex As String = ""
        If huiyuan_text1.Text = "" Then
            MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
        Else
            dtExc = myts.Find("", "Member_ID=" & IDNO, "")
            Me.ListViewEx2.Items.Clear()
            ' The sub-items are added in the same order as in LoadVwList1, so each column holds
            ' the same field whichever search filled the list.
            For i = 0 To dtExc.Rows.Count - 1
                vw = New ListViewItem()
                vw.Text = dtExc.Rows(i)("Customers_ID").ToString '回访ID 
                vw.SubItems.Add(dtExc.Rows(i)("MEMBER_NO").ToString)
                vw.SubItems.Add(dtExc.Rows(i)("MEMBER_NAME").ToString)
                sex = ""
                ' SEX code "0" or "1" maps to a fixed label. "2", or any other value, leaves the
                ' column blank.
                If dtExc.Rows(i)("SEX").ToString = "0" Then
                    sex = "男"
                ElseIf dtExc.Rows(i)("SEX").ToString = "1" Then
                    sex = "女"
                ElseIf dtExc.Rows(i)("SEX").ToString = "2" Then
                    sex = ""
                End If
                vw.SubItems.Add(sex)
                vw.SubItems.Add(dtExc.Rows(i)("MOBILE_NO").ToString) '手机号码
                vw.SubItems.Add(dtExc.Rows(i)("TEL").ToString) '电话
                vw.SubItems.Add(dtExc.Rows(i)("Theme").ToString)
                vw.SubItems.Add(dtExc.Rows(i)("Type_Of_Task").ToString)
                vw.SubItems.Add(dtExc.Rows(i)("Detailed").ToString)
                vw.SubItems.Add(dtExc.Rows(i)("Return_Visit_Results").ToString)
                vw.SubItems.Add(dtExc.Rows(i)("Status").ToString)
                vw.SubItems.Add(dtExc.Rows(i)("Revisiting_Time").ToString)
                ' Val turns an empty or non-numeric Staff value into 0, so the guide name is then
                ' looked up with GUIDE_ID=0.
                vw.SubItems.Add(CALNELIA.GetFeileValue("Shopping_GUIDE", "GUIDE_NAME", "GUIDE_ID=" & Val(dtExc.Rows(i)("Staff").ToString)))
                vw.SubItems.Add(dtExc.Rows(i)("ADDRESS").ToString)
                vw.SubItems.Add(dtExc.Rows(i)("OPERATOR_ID").ToString)
                ' The whole DataRow is kept in the Tag so the double-click handler can read
                ' Customers_ID back from it.
                vw.Tag = dtExc.Rows(i)
                Me.ListViewEx2.Items.Add(vw)
            Next
            dtExc = Nothing
            vw = Nothing
            huiyuan_text1.Focus()
        End If
    End Sub
    Sub LoadVwList1() '综合查询
        Dim sufcou As Integer = 1
        Dim dtExc As New DataTable
        Dim vw As ListViewItem, i As Integer
        Dim sex As String = ""
        ' DateDiff('d', Revisiting_Time, start) is start minus the visit day. A visit made today
        ' against a start one month back gives about -30, which passes the "<=0" test. Against an
        ' end of today it gives 0, which passes the ">=0" test. Both ends of the range are
        ' therefore inclusive by whole day.
        Dim strOpt As String = "DateDiff('d',Revisiting_Time,#" & Me.DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',Revisiting_Time,#" & Me.DateTime_track1.Value.ToShortDateString & "#)>=0"
        If huiyuan_text1.Text <> "" Then
            ' When the box has text, the match is on either member number or name, with single
            ' quotes doubled.
            strOpt = strOpt & " and (MEMBER_NO='" & huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & huiyuan_text1.Text.Replace("'", "''") & "')"
        End If
        dtExc = myts.Find("", strOpt, "")
        Me.ListViewEx2.Items.Clear()
        For i = 0 To dtExc.Rows.Count - 1
            vw = New ListViewItem()
            vw.Text = dtExc.Rows(i)("Customers_ID").ToString '回访ID 
            vw.SubItems.Add(dtExc.Rows(i)("MEMBER_NO").ToString)
            vw.SubItems.Add(dtExc.Rows(i)("MEMBER_NAME").ToString)
            sex = ""
            If dtExc.Rows(i)("SEX").ToString = "0" Then
                sex = "男"
            ElseIf dtExc.Rows(i)("SEX").ToString = "1" Then
                sex = "女"
            ElseIf dtExc.Rows(i)("SEX").ToString = "2" Then
                sex = ""
            End If
            vw.SubItems.Add(sex)
            vw.SubItems.Add(dtExc.Rows(i)("MOBILE_NO").ToString) '手机号码
            vw.SubItems.Add(dtExc.Rows(i)("TEL").ToString) '电话
            vw.SubItems.Add(dtExc.Rows(i)("Theme").ToString)
            vw.SubItems.Add(dtExc.Rows(i)("Type_Of_Task").ToString)
            vw.SubItems.Add(dtExc.Rows(i)("Detailed").ToString)
            vw.SubItems.Add(dtExc.Rows(i)("Return_Visit_Results").ToString)
            vw.SubItems.Add(dtExc.Rows(i)("Status").ToString)
            vw.SubItems.Add(dtExc.Rows(i)("Revisiting_Time").ToString)
            vw.SubItems.Add(CALNELIA.GetFeileValue("Shopping_GUIDE", "GUIDE_NAME", "GUIDE_ID=" & Val(dtExc.Rows(i)("Staff").ToString)))
            vw.SubItems.Add(dtExc.Rows(i)("ADDRESS").ToString)
            vw.SubItems.Add(dtExc.Rows(i)("OPERATOR_ID").ToString)
            vw.Tag = dtExc.Rows(i)
            Me.ListViewEx2.Items.Add(vw)
        Next
        dtExc = Nothing
        vw = Nothing
        huiyuan_text1.Focus()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    Private Sub ListViewEx2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx2.DoubleClick
        Try
            If sender.SelectedItems.count > 0 Then
                ' The selected item's Tag must be a DataRow, and its id is handed to the editing
                ' form before that form opens as a modal dialog.
                Dim customerId As Integer = CType(sender.SelectedItems(0).tag, DataRow)("Customers_ID")
                Using cForm = New ClientModify()
                    cForm.ceshi(customerId)
                    cForm.ShowDialog()
                End Using
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when the permission check for "SUJUDAOCHU" passes.
        If gongnenquanxian("SUJUDAOCHU") Then
            '数据导出
            If ListViewEx2.Items.Count = 0 Then
                MessageBox.Show("没有找到记录，无法导出数据！")
                Exit Sub
            End If

            Dim strPath As String = ""
            ' The default file name is built from the current year, month and day without zero
            ' padding, so March 5 yields "3月5日".
            SaveFileDialog1.FileName = "客户回访表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                strPath = SaveFileDialog1.FileName
                ' The list view itself is passed in, so the export contains exactly the rows shown
                ' on screen.
                SaveDataToExcel(Me.ListViewEx2, strPath)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If


    End Sub
End Class
