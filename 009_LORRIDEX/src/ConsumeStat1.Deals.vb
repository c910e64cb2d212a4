' Drives a deal-statistics form that opens the shared OleDb connection on load and closes it when
' the form is disposed. On load it seeds all date pickers with today, fills the operator, class
' and shopping-guide lists, and disables shanchu1. LoadVwList turns the date range and optional
' operator and member filters into a condition string for mydb.Find. It writes each returned deal
' into the grid and adds its amounts onto running totals held in text boxes. Finally it writes
' those totals into a red summary row below the data.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports CallaFen

Partial Public Class ConsumeStat1
    Inherits System.Windows.Forms.Form

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The connection is closed only if it is still open, so disposing an already closed form
        ' raises nothing here.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms using the Win32 blend animation before the data is
        ' loaded.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        ' Opened only when closed, so the later Find calls and LoadVwList can run on the shared
        ' connection.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        Me.StarData.Value = Now()
        Me.EndData.Value = Now()
        Me.StarData1.Value = Now()
        Me.EndData1.Value = Now()
        Me.DateTime_track.Value = Now()
        Me.DateTime_track1.Value = Now()
        ADMIN_GRADE(Me.OPERATOR_ID)
        ' The blank first entry stands for no operator filter, because LoadVwList skips the
        ' operator condition when OPERATOR_ID.Text is empty.
        Me.OPERATOR_ID.Items.Insert(0, "")
        Me.OPERATOR_ID.Text = ""
        CreateProductClassList()
        CreateServerClassList()
        Call Load_GUIDE(Me.SHOPPING_GUIDE_ID)
        shanchu1.Enabled = False
    End Sub

    ''' <summary>
    ''' Each guide becomes a ComboItem whose Tag holds the whole DataRow, so callers can read any
    ''' guide column from the selection.
    ''' </summary>
    Sub Load_GUIDE(ByVal GUIDE1 As ComboBoxEx)
        Dim dbs As New CallaFen.CallaFen(OleConn, "Shopping_GUIDE")
        Dim dataTable1 As New DataTable
        Dim dataRow1 As DataRow
        Dim cboItem As DevComponents.Editors.ComboItem
        dataTable1 = dbs.Find("", "", "")
        GUIDE1.Items.Clear()
        ' "全部" is added to SHOPPING_GUIDE_ID itself, not to GUIDE1, so it is the first item only
        ' when GUIDE1 is SHOPPING_GUIDE_ID, as in the load handler.
        SHOPPING_GUIDE_ID.Items.Add("全部")
        For Each dataRow1 In dataTable1.Rows
            cboItem = New DevComponents.Editors.ComboItem
            cboItem.Text = dataRow1("GUIDE_NAME").ToString
            cboItem.Tag = dataRow1

            GUIDE1.Items.Add(cboItem)
        Next
        ' Index 0 is selected only when guides exist; with none, "全部" stays in the list
        ' unselected.
        If dataTable1.Rows.Count > 0 Then
            GUIDE1.SelectedIndex = 0
        End If


        dbs = Nothing
        dataTable1 = Nothing
    End Sub

#Region "VwList"
    Public Sub LoadVwList()

        Dim dae As New DataTable
        Dim i, j, Str As Integer
        Dim myRow As DataGridViewRow
        ' Keeps deals whose day falls on or between the two picker dates. Example: start on the
        ' 1st, end on the 3rd, deal on the 2nd gives DateDiff 1 (>=0) to the end and -1 (<=0) to
        ' the start, so it is kept. The date literals use the current culture's short date format.
        Dim sqlStr As String = "DateDiff('d',DEAL_DATE,#" & EndData.Value.ToShortDateString & "#)>=0 " & _
                                    " and  DateDiff('d',DEAL_DATE,#" & StarData.Value.ToShortDateString & "#)<=0"
        If OPERATOR_ID.Text <> "" Then
            ' Single quotes are doubled so the typed text stays inside the SQL string literal.
            sqlStr = sqlStr & " and  OPERATOR_ID='" & OPERATOR_ID.Text.Replace("'", "''") & "'  "
        End If

        If MEMBER_NO.Text <> "" Then
            ' The same text is matched as a substring of either the member number or the member
            ' name.
            sqlStr = sqlStr & " and  (MEMBER.MEMBER_NO like'%" & MEMBER_NO.Text.Replace("'", "''") & "%'or MEMBER_NAME like'%" & MEMBER_NO.Text.Replace("'", "''") & "%') "
        End If


        dae = mydb.Find("", sqlStr, "")
        Me.DataGridViewX1.Rows.Clear()
        ' Rows were cleared just before, so grid row i lines up with result row i.
        For i = 0 To dae.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            myRow = DataGridViewX1.Rows.Item(i) '取得第index行

            myRow.Cells(0).Value = dae.Rows(i).Item("DEAL_HISTORY_ID").ToString
            myRow.Cells(1).Value = dae.Rows(i).Item("MEMBER_Name").ToString
            myRow.Cells(2).Value = dae.Rows(i).Item("MEMBER.MEMBER_NO").ToString
            myRow.Cells(3).Value = dae.Rows(i).Item("DEAL_DATETIME").ToString
            myRow.Cells(4).Value = dae.Rows(i).Item("YINGSHOU_MONEY").ToString
            myRow.Cells(5).Value = dae.Rows(i).Item("SHISHOU_MONEY").ToString
            myRow.Cells(6).Value = dae.Rows(i).Item("Owe_Money").ToString
            myRow.Cells(7).Value = dae.Rows(i).Item("YOUHUI_MONEY").ToString
            myRow.Cells(8).Value = dae.Rows(i).Item("SHISHOU_CASH").ToString
            myRow.Cells(9).Value = dae.Rows(i).Item("KOUCHU_CARD_BALANCE").ToString
            myRow.Cells(10).Value = dae.Rows(i).Item("KOUCHU_DEALTIME").ToString
            myRow.Cells(11).Value = dae.Rows(i).Item("Item_Amount").ToString
            myRow.Cells(12).Value = dae.Rows(i).Item("Vouchers").ToString
            myRow.Cells(13).Value = dae.Rows(i).Item("Bank_Card").ToString
            myRow.Cells(14).Value = dae.Rows(i).Item("BONUS").ToString
            myRow.Cells(15).Value = dae.Rows(i).Item("Redeemable_For_Cash").ToString
            myRow.Cells(16).Value = dae.Rows(i).Item("Check_1").ToString
            myRow.Cells(17).Value = dae.Rows(i).Item("Deposit").ToString
            myRow.Cells(18).Value = dae.Rows(i).Item("Free_Single").ToString
            myRow.Cells(19).Value = dae.Rows(i).Item("Other").ToString
            myRow.Cells(20).Value = dae.Rows(i).Item("GET_BONUS").ToString
            myRow.Cells(21).Value = dae.Rows(i).Item("PAY_TYPE").ToString
            myRow.Cells(22).Value = dae.Rows(i).Item("Payment").ToString
            myRow.Cells(23).Value = dae.Rows(i).Item("Service_No").ToString
            myRow.Cells(24).Value = dae.Rows(i).Item("COMMENT").ToString
            myRow.Cells(25).Value = dae.Rows(i).Item("OPERATOR_ID").ToString
            '总计信息
            YINGSHOU_MONEY.Text += dae.Rows(i).Item("YINGSHOU_MONEY")
            SHISHOU_MONEY.Text += dae.Rows(i).Item("SHISHOU_MONEY")

            YOUHUI_MONEY.Text += dae.Rows(i).Item("YOUHUI_MONEY")
            SHISHOU_CASH.Text += dae.Rows(i).Item("SHISHOU_CASH")
            KOUCHU_CARD_BALANCE.Text += dae.Rows(i).Item("KOUCHU_CARD_BALANCE")

            KOUCHU_DEALTIME.Text += dae.Rows(i).Item("KOUCHU_DEALTIME")

            GET_BONUS.Text += dae.Rows(i).Item("GET_BONUS")
            ' An empty or null field reads as "" after ToString, so 0.0 is added instead of the
            ' missing value.
            If dae.Rows(i).Item("Owe_Money").ToString <> "" Then
                qiankuan.Text += dae.Rows(i).Item("Owe_Money")
            Else
                qiankuan.Text += 0.0
            End If
            If dae.Rows(i).Item("Vouchers").ToString <> "" Then
                daijingjuan_1.Text += dae.Rows(i).Item("Vouchers")
            Else
                daijingjuan_1.Text += 0.0
            End If
            If dae.Rows(i).Item("Bank_Card").ToString <> "" Then
                yinghuangka_1.Text += dae.Rows(i).Item("Bank_Card")
            Else
                yinghuangka_1.Text += 0.0
            End If
            ' Unlike the other optional fields, an empty BONUS adds nothing, not 0.0.
            If dae.Rows(i).Item("BONUS").ToString <> "" Then
                jifen_1.Text += dae.Rows(i).Item("BONUS")
            End If
            If dae.Rows(i).Item("Check_1").ToString <> "" Then
                zhipiao_1.Text += dae.Rows(i).Item("Check_1")
            Else
                zhipiao_1.Text += 0.0
            End If
            If dae.Rows(i).Item("Deposit").ToString <> "" Then
                dingjing_1.Text += dae.Rows(i).Item("Deposit")
            Else
                dingjing_1.Text += 0.0
            End If
            If dae.Rows(i).Item("Free_Single").ToString <> "" Then
                miandan_1.Text += dae.Rows(i).Item("Free_Single")
            Else
                miandan_1.Text += 0.0
            End If
            If dae.Rows(i).Item("Other").ToString <> "" Then
                qita_1.Text += dae.Rows(i).Item("Other")
            Else
                qita_1.Text += 0.0
            End If
            If dae.Rows(i).Item("Redeemable_For_Cash").ToString <> "" Then
                dunhuanjinge.Text += dae.Rows(i).Item("Redeemable_For_Cash")
            Else
                dunhuanjinge.Text += 0.0
            End If
            ' The expression reduces to SHISHOU_MONEY − |qiankuan| − card balance − vouchers −
            ' bank card − check − free − other. Example: 100 received, −20 owed, 30 from card and
            ' no others gives 100 − 20 − 30 = 50. It is recomputed on every row, so the last pass
            ' holds the full total.
            shijishoujinge.Text = Val(SHISHOU_CASH.Text) - (Val(SHISHOU_CASH.Text) + Math.Abs(Val(qiankuan.Text)) + Val(KOUCHU_CARD_BALANCE.Text) + Val(daijingjuan_1.Text) + Val(yinghuangka_1.Text) + Val(zhipiao_1.Text) + Val(miandan_1.Text) + Val(qita_1.Text) - Val(SHISHOU_MONEY.Text))
        Next
        myRow = Nothing
        '增加两行，显示合计信息
        DataGridViewX1.Rows.Add(2)
        myRow = DataGridViewX1.Rows.Item(i + 1) '取得第index行

        myRow.Cells(0).Value = "合计："
        myRow.Cells(4).Value = YINGSHOU_MONEY.Text
        myRow.Cells(5).Value = SHISHOU_MONEY.Text
        myRow.Cells(6).Value = qiankuan.Text

        myRow.Cells(7).Value = YOUHUI_MONEY.Text
        myRow.Cells(8).Value = SHISHOU_CASH.Text
        myRow.Cells(9).Value = KOUCHU_CARD_BALANCE.Text
        myRow.Cells(10).Value = KOUCHU_DEALTIME.Text

        myRow.Cells(12).Value = daijingjuan_1.Text
        myRow.Cells(13).Value = yinghuangka_1.Text
        myRow.Cells(14).Value = jifen_1.Text
        myRow.Cells(15).Value = dunhuanjinge.Text
        myRow.Cells(16).Value = zhipiao_1.Text
        myRow.Cells(17).Value = dingjing_1.Text
        myRow.Cells(18).Value = miandan_1.Text
        myRow.Cells(19).Value = qita_1.Text
        myRow.Cells(20).Value = GET_BONUS.Text
        ' Only columns 0 to 16 turn red; the totals in columns 17 to 20 keep the default colour.
        For Str = 0 To 16
            myRow.Cells(Str).Style.ForeColor = Drawing.Color.Red
        Next

        dae = Nothing
        myRow = Nothing

    End Sub
#End Region

End Class
