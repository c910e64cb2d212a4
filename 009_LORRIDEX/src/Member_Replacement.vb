' Shows goods replacements within a date range, optionally narrowed to one member, along with
' running totals. Loading opens the shared OleConn, sets the range to the past month and calls
' LoadVwList. The query button resets the five totals before reloading, because LoadVwList only
' adds to them. Disposal closes OleConn, and the export button writes the grid to a file the user
' picks when gongnenquanxian allows it.
Imports CallaFen.CallaFen
Imports MySql.Data.MySqlClient
Public Class Member_Replacement

    ''' <summary>
    ''' Bound to the shared OleConn and the "Replacement_Of_Goods" table; LoadVwList queries through
    ''' its Find method.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(OleConn, "Replacement_Of_Goods")

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Pairs with the Open in the Load handler, so the shared connection is released when this
        ' form goes away.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub TRACKRECORD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        Me.DateTime_track.Value = Now.AddMonths(-1)
        Me.DateTime_track1.Value = Now
        ' The totals start as the text "0" so the += in LoadVwList does numeric addition; "0" plus
        ' 12.5 gives 12.5.
        Me.chaxunji.Text = 0
        Me.huanhuoxiao.Text = 0
        Me.huanhuoshiji.Text = 0
        Me.huanhuozong.Text = 0
        Me.huanhuoshu.Text = 0
        LoadVwList()
    End Sub
    Sub LoadVwList()
        Dim dtm As New DataTable
        Dim i As Integer
        Dim dgrow As DataGridViewRow
        ' Keeps rows whose Replacement_time day lies in the inclusive range: the first DateDiff is
        ' zero or negative when the record is on or after the start day, and the second is zero or
        ' positive when it is on or before the end day.
        Dim Wstr As String = "DateDiff('d',Replacement_time,#" & Me.DateTime_track.Value.ToShortDateString & "#)<=0  " & _
                  "and  DateDiff('d',Replacement_time,#" & Me.DateTime_track1.Value.ToShortDateString & "#)>=0"
        ' Single quotes are doubled so the typed text stays inside the literal; it must exactly
        ' equal either the member number or the member name.
        If Me.huiyuan_text1.Text <> "" Then Wstr += " and (MEMBER_NO='" & Me.huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & Me.huiyuan_text1.Text.Replace("'", "''") & "')"
        dtm = mydb.Find("", Wstr, "")
        Me.DataGridViewX1.Rows.Clear()
        Me.DataGridViewX1.Rows.Clear()
        For i = 0 To dtm.Rows.Count - 1
            Me.DataGridViewX1.Rows.Add()
            ' The grid was just cleared, so the row added on pass i sits at index i.
            dgrow = DataGridViewX1.Rows(i)
            dgrow.Cells(0).Value = dtm.Rows(i).Item("Returns_Order_ID").ToString
            dgrow.Cells(1).Value = dtm.Rows(i).Item("Replacement_time").ToString
            dgrow.Cells(2).Value = dtm.Rows(i).Item("MEMBER_NO").ToString
            dgrow.Cells(3).Value = dtm.Rows(i).Item("MEMBER_NAME").ToString
            dgrow.Cells(4).Value = dtm.Rows(i).Item("Replacement_Number").ToString
            dgrow.Cells(5).Value = dtm.Rows(i).Item("Replacement_name").ToString
            dgrow.Cells(6).Value = dtm.Rows(i).Item("Replacement_Classification").ToString
            dgrow.Cells(7).Value = dtm.Rows(i).Item("Replacement_the_price").ToString
            dgrow.Cells(8).Value = dtm.Rows(i).Item("Replacement_Paid").ToString
            dgrow.Cells(9).Value = dtm.Rows(i).Item("Replacement_Quantity").ToString
            dgrow.Cells(10).Value = dtm.Rows(i).Item("Replacement_Total").ToString
            dgrow.Cells(11).Value = dtm.Rows(i).Item("Returns_classification").ToString
            dgrow.Cells(12).Value = dtm.Rows(i).Item("SHOPPING_GUIDE_ID").ToString
            dgrow.Cells(13).Value = dtm.Rows(i).Item("SHOPPING_GUIDE_NAME").ToString
            dgrow.Cells(14).Value = dtm.Rows(i).Item("COMMENT").ToString
            dgrow.Cells(15).Value = dtm.Rows(i).Item("OPERATOR_ID").ToString
            ' Reassigned on every pass, so the last pass leaves the grid's row count.
            Me.chaxunji.Text = Me.DataGridViewX1.Rows.Count
            ' Val turns text that does not start with a number into 0, so such values add nothing.
            Me.huanhuoxiao.Text += Val(dtm.Rows(i).Item("Replacement_the_price"))
            Me.huanhuoshiji.Text += Val(dtm.Rows(i).Item("Replacement_Paid"))
            Me.huanhuozong.Text += Val(dtm.Rows(i).Item("Replacement_Total"))
            Me.huanhuoshu.Text += Val(dtm.Rows(i).Item("Replacement_Quantity"))
        Next
        dtm = Nothing
        dgrow = Nothing
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Reset first, because LoadVwList keeps adding to whatever these hold.
        Me.chaxunji.Text = 0
        Me.huanhuoxiao.Text = 0
        Me.huanhuoshiji.Text = 0
        Me.huanhuozong.Text = 0
        Me.huanhuoshu.Text = 0
        LoadVwList()

    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim xlsFilename As String = ""

            ' The suggested name takes the current year, month and day.
            Me.SaveFileDialog1.FileName = "会员换货明细表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If Me.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                xlsFilename = Me.SaveFileDialog1.FileName
                DataToExecl(Me.DataGridViewX1, xlsFilename)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' If closing disposes the form, the Disposed handler above closes OleConn.
        Me.Close()
    End Sub

End Class
