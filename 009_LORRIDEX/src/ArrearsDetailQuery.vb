' Lists member arrears-payment records whose date falls within two chosen days, optionally
' narrowed by a keyword, and fills a grid plus running totals. The shared OleConn is opened when
' the form loads and closed when it is disposed. ButtonX1 resets the total boxes to 0 and then
' calls LoadVwList, which adds each row's amounts onto those boxes. ButtonX2 exports the grid to a
' spreadsheet, but only after a permission check passes.
Imports CallaFen.CallaFen
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.Editors
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Object
Imports System.windows.Forms
Public Class ArrearsDetailQuery
    Dim mydb As New CallaFen.CallaFen(OleConn, "Payment_Money")
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' Closes the shared connection once the form goes away, if it is still open.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If

    End Sub

    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If

        ' The default range runs from one month ago through today.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
    End Sub
    Public Sub LoadVwList()
        Dim VwList As New DataTable      '创建表

        Dim sql As String
        ' Only whole days are compared, so both ends count: a record made late on the end day
        ' still passes, because its day difference to the end date is 0.
        sql = "DateDiff('d',Date_Time,#" & DateTime_track.Value.ToShortDateString & _
            "#)<=0  and  DateDiff('d',Date_Time,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"
        ' Apostrophes are doubled so that a quote typed in the keyword cannot end the SQL literal
        ' early.
        If shangping_text1.Text <> "" Then
            sql = sql & " and (MEMBER_NO like'%" _
        & shangping_text1.Text.Replace("'", "''") & "%' Or MEMBER_NAME like'%" & shangping_text1.Text.Replace("'", "''") & _
          "%'Or SHOPPING_GUIDE_ID like'%" & shangping_text1.Text.Replace("'", "''") & "%'Or SHOPPING_GUIDE_NAME like'%" & shangping_text1.Text.Replace("'", "''") & _
            "%')"
        End If
        VwList = mydb.Find("", sql, "")
        Dim i As Integer
        Dim row As DataGridViewRow
        ' The grid is cleared first, so row i of the grid matches row i of the result set.
        DataGridViewX1.Rows.Clear()

        For i = 0 To VwList.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            row = DataGridViewX1.Rows.Item(i)
            row.Cells(0).Value = VwList.Rows(i).Item("Serial_Number").ToString
            row.Cells(1).Value = VwList.Rows(i).Item("Date_Time").ToString
            row.Cells(2).Value = VwList.Rows(i).Item("MEMBER_NO").ToString
            row.Cells(3).Value = VwList.Rows(i).Item("MEMBER_NAME").ToString
            row.Cells(4).Value = VwList.Rows(i).Item("Amount_Owed").ToString
            row.Cells(5).Value = VwList.Rows(i).Item("Payment_Of_Arrears").ToString
            row.Cells(6).Value = VwList.Rows(i).Item("Payment_Balance").ToString
            row.Cells(7).Value = VwList.Rows(i).Item("Charge_Card_Balance").ToString
            row.Cells(8).Value = VwList.Rows(i).Item("SHOPPING_GUIDE_ID").ToString
            row.Cells(9).Value = VwList.Rows(i).Item("SHOPPING_GUIDE_NAME").ToString
            row.Cells(10).Value = VwList.Rows(i).Item("COMMENT").ToString
            row.Cells(11).Value = VwList.Rows(i).Item("OPERATOR_ID").ToString
            ' This is rewritten on every pass, so after the loop it holds the number of rows
            ' shown.
            xianshi.Text = DataGridViewX1.Rows.Count
            ' Adds onto whatever the box already holds, so it must start at 0; ButtonX1 sets that
            ' before loading.
            zhaoling_1.Text = zhaoling_1.Text + VwList.Rows(i).Item("Payment_Balance")
            zhifu_1.Text = zhifu_1.Text + VwList.Rows(i).Item("Payment_Of_Arrears")
            qiankuan_1.Text = qiankuan_1.Text + VwList.Rows(i).Item("Amount_Owed")
            congru.Text = congru.Text + VwList.Rows(i).Item("Charge_Card_Balance")
        Next
        VwList = Nothing
        row = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        zhaoling_1.Text = 0
        zhifu_1.Text = 0
        qiankuan_1.Text = 0
        congru.Text = 0
        xianshi.Text = 0


        LoadVwList()
    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Without the "SUJUDAOCHU" permission, the export stops after showing a notice.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim filename As String = ""

            ' The suggested file name ends with today's year, month and day.
            SaveFileDialog1.FileName = "会员欠款支付明细表_" & Year(Now()) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                filename = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX1, filename)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
            Exit Sub
        End If
    End Sub

End Class
