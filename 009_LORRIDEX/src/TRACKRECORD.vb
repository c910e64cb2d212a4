' Lets a user list deal records between two dates, optionally for one staff member, fill a grid
' from a database view, total three amounts into labels and export the grid to a file. Load opens
' the shared connection, sets the default date range and decides from a permission check whether
' the query and export buttons work. ButtonX1_Click zeroes the totals and then calls LoadVwList,
' which queries through mydb and writes the rows and sums. Dispose closes the connection again.
Imports System.Data.OleDb
Imports CallaFen
Imports System.Windows.Forms.DataGridViewCellStyle
Imports Microsoft.Office.Interop
Public Class TRACKRECORD
    ''' <summary>
    ''' Query helper bound to the shared connection and the View_Deal_Detail view; LoadVwList uses
    ''' it for every search.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "View_Deal_Detail")
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Only closes when open, so disposing never fails on an already closed connection.
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        ' The default range covers the last month up to today.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
        jieduanxuanxian()

    End Sub
    ''' <summary>
    ''' 加载数据到dataGridView
    ''' </summary>
    ''' <remarks></remarks>
    Sub LoadVwList()
        Dim vwList As New DataTable
        Dim strWhere As String
        ' Inclusive day range: the first DateDiff is at most 0 when the start day is on or before
        ' DEAL_DATE, and the second is at least 0 when DEAL_DATE is on or before the end day. A
        ' deal at 18:00 on the end day gives a difference of 0, so it is kept.
        strWhere = "DateDiff('d',DEAL_DATE,#" + DateTime_track.Value.ToShortDateString + "#)<=0  and  DateDiff('d',DEAL_DATE,#" + DateTime_track1.Value.ToShortDateString + "#)>=0"
        If yuangong_text.Text <> "" Then
            ' Doubling single quotes keeps an entered name inside the SQL literal; the text
            ' matches either the name or the number.
            strWhere = strWhere + " and (GUIDE_NAME='" + Me.yuangong_text.Text.Replace("'", "''") + "' Or GUIDE_NO='" + Me.yuangong_text.Text.Replace("'", "''") + "')"
        End If
        vwList = mydb.Find("", strWhere, "")
        ' Clearing first keeps grid row i in step with table row i.
        Me.DataGridViewX1.Rows.Clear()
        Dim i As Integer
        For i = 0 To vwList.Rows.Count - 1
            Me.DataGridViewX1.Rows().Add()
            With Me.DataGridViewX1.Rows(i)
                .Cells(0).Value = vwList.Rows(i).Item("DEAL_HISTORY_ID").ToString
                .Cells(1).Value = vwList.Rows(i).Item("DEAL_DATETIME").ToString
                .Cells(2).Value = vwList.Rows(i).Item("GUIDE_NO").ToString
                .Cells(3).Value = vwList.Rows(i).Item("GUIDE_NAME").ToString
                .Cells(4).Value = vwList.Rows(i).Item("PRODUCT_INFO_ID").ToString
                .Cells(5).Value = vwList.Rows(i).Item("PRODUCT_GROUP_NAME").ToString
                .Cells(6).Value = vwList.Rows(i).Item("PRODUCT_NAME").ToString
                .Cells(7).Value = vwList.Rows(i).Item("BUY_COUNT").ToString
                .Cells(8).Value = vwList.Rows(i).Item("ORIGINAL_PRICE").ToString
                .Cells(9).Value = vwList.Rows(i).Item("TOTAL_PRICE").ToString
                .Cells(10).Value = vwList.Rows(i).Item("Deduct_a_percentage").ToString
                .Cells(11).Value = vwList.Rows(i).Item("PROPORTIONAL").ToString
                .Cells(12).Value = vwList.Rows(i).Item("COMMISSION_MONEY").ToString
                .Cells(13).Value = vwList.Rows(i).Item("MEMBER.MEMBER_NO").ToString
                .Cells(14).Value = vwList.Rows(i).Item("MEMBER_NAME").ToString
                .Cells(15).Value = vwList.Rows(i).Item("PAY_TYPE").ToString
                .Cells(16).Value = vwList.Rows(i).Item("Service_No").ToString
                .Cells(17).Value = vwList.Rows(i).Item("COMMENT").ToString
                .Cells(18).Value = vwList.Rows(i).Item("OPERATOR_ID").ToString
                ' The running totals add onto the label text, so they rely on ButtonX1_Click
                ' setting it to 0 first. Prices of 100 and 50 give 150.
                YINGSHOU_MONEY.Text = YINGSHOU_MONEY.Text + vwList.Rows(i).Item("ORIGINAL_PRICE")
                SHISHOU_CASH2.Text = SHISHOU_CASH2.Text + vwList.Rows(i).Item("TOTAL_PRICE")
                TICHENG_CASH.Text = TICHENG_CASH.Text + vwList.Rows(i).Item("COMMISSION_MONEY")
            End With
        Next
        vwList = Nothing
       
    End Sub
    ''' <summary>
    ''' 查询
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The totals restart from zero so that a repeated search does not add onto the previous
        ' sums.
        YINGSHOU_MONEY.Text = 0
        SHISHOU_CASH2.Text = 0
        TICHENG_CASH.Text = 0
        LoadVwList()
    End Sub
    ''' <summary>
    ''' 导出到EXECEL
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim myFileName As String = ""
            ' The default name gets today's year, month and day.
            SaveFileDialog1.FileName = "员工提成(业绩)记录表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                myFileName = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX1, myFileName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Sub jieduanxuanxian()
        ' Both buttons are enabled and the hint is hidden only when the permission check passes;
        ' otherwise the hint shows and both buttons are disabled.
        If gongnenquanxian("TICHENGYEJI") = True Then   '权限判断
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
