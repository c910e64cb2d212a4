' Shows staff commission records for member recharges in a chosen date range, optionally narrowed
' to one staff name or guide number, with running totals and export of the grid to a file. On load
' the form opens the shared OleConn, sets the range to the past month, and enables the query and
' export buttons only when the permission check passes. Closing the form closes that connection. A
' query runs from ButtonX1_Click into LoadVwList, which builds a where clause, refills
' DataGridViewX1 from mydb.Find and adds each row into the two total labels.
Imports CallaFen

Public Class RechargeCommission
    ''' <summary>
    ''' Table access object bound to the shared OleConn; LoadVwList calls its Find method with a
    ''' where clause.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "Deduct_a_percentage")
    '释放资源
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Releases the shared connection that the Load handler opened.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If

        ' The default range runs from one month ago to today.
        Me.DateTime_track.Value = Now.AddMonths(-1)
        Me.DateTime_track1.Value = Now

        jieduanxuanxian()
    End Sub
    Sub LoadVwList()

        Dim Db As New DataTable
        Dim i As Integer
        Dim la As DataGridViewRow
        Dim whereStr As String
        ' Keeps records whose Staff_DATETIME falls on or between the two picked days, counting
        ' whole days, so both ends are included: a record at 15:00 on the start day gives a
        ' DateDiff of 0 and passes.
        whereStr = "DateDiff('d',Staff_DATETIME,#" + DateTime_track.Value.ToShortDateString + "#)<=0  and  DateDiff('d',Staff_DATETIME,#" + DateTime_track1.Value.ToShortDateString + "#)>=0"
        If yuangong_text.Text <> "" Then
            ' Single quotes are doubled so the typed text is matched literally, against either the
            ' staff name or the guide number.
            whereStr = whereStr & " and (Staff_name='" & yuangong_text.Text.Replace("'", "''") & "' Or GUIDE_NO='" & yuangong_text.Text.Replace("'", "''") & "')"
        End If
        Db = mydb.Find("", whereStr, "")
        ' Grid row i is filled from table row i, so the grid must start empty.
        Me.DataGridViewX1.Rows.Clear()
        For i = 0 To Db.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            la = DataGridViewX1.Rows(i)
            la.Cells(0).Value = Db.Rows(i).Item("CHARGE_HISTORY_NO").ToString
            la.Cells(1).Value = Db.Rows(i).Item("Staff_name").ToString
            If Db.Rows(i).Item("GUIDE_NO").ToString <> "" Then
                la.Cells(2).Value = Db.Rows(i).Item("GUIDE_NO").ToString
            Else
                la.Cells(2).Value = ""
            End If
            If Db.Rows(i).Item("Staff_DATETIME").ToString <> "" Then
                la.Cells(3).Value = Db.Rows(i).Item("Staff_DATETIME").ToString
            Else
                la.Cells(3).Value = ""
            End If
            la.Cells(4).Value = Db.Rows(i).Item("Input_Amount").ToString
            la.Cells(5).Value = Db.Rows(i).Item("Staff_Ratio").ToString
            la.Cells(6).Value = Db.Rows(i).Item("Way_Commission").ToString
            la.Cells(7).Value = Db.Rows(i).Item("Staff_Settlement").ToString
            If Db.Rows(i).Item("OPERATOR_ID").ToString <> "" Then
                la.Cells(8).Value = Db.Rows(i).Item("OPERATOR_ID").ToString
            Else
                la.Cells(8).Value = ""
            End If
            If Db.Rows(i).Item("COMMENT").ToString <> "" Then
                la.Cells(9).Value = Db.Rows(i).Item("COMMENT").ToString
            Else
                la.Cells(9).Value = ""
            End If
            ' These sums assume the caller has reset both labels to 0 first, otherwise one query's
            ' totals are added onto the last.
            jinghuo1.Text = jinghuo1.Text + Db.Rows(i).Item("Input_Amount")
            xiaoshuo1.Text = xiaoshuo1.Text + Db.Rows(i).Item("Staff_Settlement")
        Next
        Db = Nothing
        la = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        xiaoshuo1.Text = 0
        jinghuo1.Text = 0
        SULIANG_MONEY.Text = 0
        LoadVwList()
        ' The record count is read after loading, so it equals the number of rows found.
        SULIANG_MONEY.Text = Me.DataGridViewX1.Rows.Count
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click

        ' Export needs its own permission key, separate from the one that enables the buttons.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim strpath As String = ""
            SaveFileDialog1.FileName = "会员充值员工提成(业绩)明细表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                strpath = SaveFileDialog1.FileName
                DataToExecl(Me.DataGridViewX1, strpath)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub
    Public Sub jieduanxuanxian()

        ' Without this permission a notice is shown and both query and export stay disabled.
        If gongnenquanxian("TICHENGMINGXI") = True Then

            tishi.Visible = False

            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
        Else

            tishi.Visible = True

            ButtonX1.Enabled = False
            ButtonX2.Enabled = False
        End If
    End Sub
End Class
