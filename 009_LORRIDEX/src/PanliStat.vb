' Lists deal-history records whose deal date falls within a chosen date range, optionally for one
' guide, in a grid, and totals two of their columns into text boxes. The shared OleDb connection
' is opened on load and closed when the form is disposed. The statistics button resets both totals
' and then calls LoadVwSumList, and the export button writes the grid to a file the user picks. A
' permission check at load enables or disables both buttons.
Imports System.Data.OleDb
Public Class PanliStat
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "View_DEAL_History")
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closes the shared connection only if it is open, matching the open-if-closed check in
        ' the Load handler.
        If CALNELIA.OleConn.State = ConnectionState.Open Then CALNELIA.OleConn.Close()
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If CALNELIA.OleConn.State = ConnectionState.Closed Then CALNELIA.OleConn.Open()
        StarData.Value = Now.AddMonths(-1)
        EndData.Value = Now
        CALNELIA.Load_GUIDE(SHOPGUIDE)
        ' The blank first item lets the user clear the guide filter, since an empty text skips the
        ' name condition.
        SHOPGUIDE.Items.Insert(0, "")
        SHOPGUIDE.Text = ""
        jieduanxuanxian()
    End Sub

    Sub LoadVwSumList()
        Dim i As Integer
        Dim dsTmp As New DataTable
        Dim MkRow As DataGridViewRow
        ' Both bounds count whole days and include both ends: with an end date of March 31, a deal
        ' at 23:00 that day gives a DateDiff of 0 and is kept.
        Dim strWhere As String = " DateDiff('d',DEAL_DATE,#" & EndData.Value.ToShortDateString & _
                                        "#)>=0  and  DateDiff('d',DEAL_DATE,#" & StarData.Value.ToShortDateString & "#)<=0"
        If SHOPGUIDE.Text <> "" Then
            ' Apostrophes are doubled so a guide name containing one does not end the SQL string
            ' literal.
            strWhere += " and  GUIDE_NAME='" & Replace(SHOPGUIDE.Text, "'", "''") & "'  "
        End If


        dsTmp = mydb.Find("", strWhere, "")
        ' Clearing first keeps grid row i in step with table row i for the Rows.Item(i) lookup
        ' below.
        DataGridViewX1.Rows.Clear()

        For i = 0 To dsTmp.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            MkRow = DataGridViewX1.Rows.Item(i)
            MkRow.Cells(0).Value = dsTmp.Rows(i).Item("GUIDE_NAME").ToString
            MkRow.Cells(1).Value = dsTmp.Rows(i).Item("DEAL_HISTORY_ID").ToString
            MkRow.Cells(2).Value = dsTmp.Rows(i).Item("YINGSHOU_MONEY").ToString
            MkRow.Cells(3).Value = dsTmp.Rows(i).Item("KOUCHU_DEALTIME").ToString
            MkRow.Cells(4).Value = dsTmp.Rows(i).Item("DEAL_DATETIME").ToString
            ' Adds onto the existing box values, so the totals are correct only after
            ' ButtonX4_Click has reset them to 0.
            KOUCHU_DEALTIME.Text += dsTmp.Rows(i).Item("KOUCHU_DEALTIME")
            YINGSHOU_MONEY.Text += dsTmp.Rows(i).Item("YINGSHOU_MONEY")
        Next
        dsTmp = Nothing
        MkRow = Nothing
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click '统计

        KOUCHU_DEALTIME.Text = 0
        YINGSHOU_MONEY.Text = 0
        LoadVwSumList()

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click '导出统计结果Excel

        ' Export needs its own permission, separate from the one checked in jieduanxuanxian.
        If CALNELIA.gongnenquanxian("SUJUDAOCHU") = True Then
            Dim strInfilename As String = ""
            SaveFileDialog1.FileName = "导购销售统计_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                strInfilename = SaveFileDialog1.FileName
                CALNELIA.DataToExecl(DataGridViewX1, strInfilename)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Sub jieduanxuanxian()

        ' Without the statistics permission, both buttons are disabled and the tishi notice is
        ' shown.
        If (CALNELIA.gongnenquanxian("XIAOSHOUTONGJI")) = True Then
            tishi.Visible = False
            ButtonX4.Enabled = True
            ButtonX3.Enabled = True
        Else
            tishi.Visible = True
            ButtonX4.Enabled = False
            ButtonX3.Enabled = False
        End If
    End Sub
End Class
