' Shows SMS send history in a grid, filtered by a date range, an operator and an SMS type, keeps a
' running message count, and can export the grid to a file. The shared OleConn is opened on load,
' used by the mydb table helper created with this form, and closed when the form is disposed.
' ButtonX4 clears the count before each reload.
Imports CallaFen.CallaFen
Imports System.Data.OleDb
Public Class MsmStat
    Private mydb As New CallaFen.CallaFen(OleConn, "SMS_SEND_HISTORY")
    ''' <summary>
    ''' Closes the shared connection only if it is still open.
    ''' </summary>
    Private Sub MsmStat_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub
    Private Sub MsmStat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        StarData.Value = Now
        EndData.Value = Now
        ADMIN_GRADE(OPERATOR_ID)
        ' The blank first entry lets the operator filter stay empty, which LoadVwSumList treats as
        ' no operator filter.
        OPERATOR_ID.Items.Insert(0, "")
        OPERATOR_ID.Text = ""
        SMS_TYPE.SelectedIndex = 0
    End Sub
    Public Sub LoadVwSumList()
        dim tb as New DataTable
        Dim i, j As Integer
        Dim row As DataGridViewRow
        Dim sqlStr As String = ""
        Dim whereStr As String
        ' The range covers whole days at both ends: with a start of the 1st and an end of the 3rd,
        ' a send on the 2nd gives 1 (>=0) and -1 (<=0), so it is kept.
        whereStr = "DateDiff('d',SEND_DATETIME,#" & EndData.Value.ToShortDateString & "#)>=0  and  DateDiff('d',SEND_DATETIME,#" & StarData.Value.ToShortDateString & "#)<=0"
        If OPERATOR_ID.Text <> "" Then
            ' Single quotes are doubled so the text stays one SQL literal.
            whereStr &= " and  OPERATOR_ID='" & OPERATOR_ID.Text.Replace("'", "''") & "'  "
        End If
        If SMS_TYPE.SelectedItem.ToString <> "" Then
            whereStr &= " and  SMS_TYPE='" & SMS_TYPE.SelectedItem.ToString.Replace("'", "''") & "'  "
        End If
        tb = mydb.Find("", whereStr, "SEND_DATETIME desc")
        Dim SmsCounts As Int32
        DataGridViewX1.Rows.Clear()
        Dim count As Integer
        For i = 0 To tb.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            ' Rows are added one per loop pass, so grid row i matches table row i.
            row = DataGridViewX1.Rows(i)
            row.Cells(0).Value = tb.Rows(i)("SEND_DATETIME").ToString
            row.Cells(1).Value = tb.Rows(i)("RECEIVE_MOBILE_NO").ToString
            row.Cells(2).Value = tb.Rows(i)("MOBILE_NUM").ToString
            count = tiaosutj(tb.Rows(i)("SMS_CONTENT").ToString, tb.Rows(i)("MOBILE_NUM").ToString)
            row.Cells(3).Value = count
            row.Cells(4).Value = tb.Rows(i)("SMS_CONTENT").ToString
            row.Cells(5).Value = tb.Rows(i)("SMS_CONTENT_LENGTH").ToString
            row.Cells(6).Value = tb.Rows(i)("SMS_TYPE").ToString
            row.Cells(7).Value = tb.Rows(i)("Platform_Classification").ToString
            row.Cells(8).Value = tb.Rows(i)("Send_Status").ToString
            row.Cells(9).Value = tb.Rows(i)("OPERATOR_ID").ToString


            ' An empty total counts as 0 so CLng does not fail, and the total is never cleared
            ' here.
            If SmsCount.Text.Trim = "" Then SmsCount.Text = 0
            SmsCount.Text = CLng(SmsCount.Text) + count
        Next i
        tb = Nothing
        row = Nothing
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim mypath As String = ""
            ' The default file name is built from today's year, month and day.
            SaveFileDialog1.FileName = "短信统计_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                mypath = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX1, mypath)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        SmsCount.Text = 0
        LoadVwSumList()
    End Sub
End Class
