' Lists deal records for a date range, with optional operator and member filters, and totals their
' money columns. On load the control opens the shared MK.OleConn connection, sets every date
' picker to today, leaves the operator filter blank and fills the shopping-guide combo. LoadVwList
' builds an Access-style WHERE clause and queries through the class-level mydb. It writes one grid
' row per record and adds each amount into a total text box. It then adds two rows after the data,
' leaves the first blank and writes the red totals into the second.
Partial Public Class ConsumeStat
    Inherits System.Windows.Forms.UserControl

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opened first because Load_GUIDE here, and later LoadVwList, query through MK.OleConn.
        If MK.OleConn.State = ConnectionState.Closed Then MK.OleConn.Open()


        StarData.Value = Now
        EndData.Value = Now

        StarData1.Value = Now
        EndData1.Value = Now

        DateTime_track.Value = Now
        DateTime_track1.Value = Now

        MK.ADMIN_GRADE(OPERATOR_ID)
        ' The blank first item and empty Text mean LoadVwList adds no operator condition until the
        ' user picks one.
        OPERATOR_ID.Items.Insert(0, "")
        OPERATOR_ID.Text = ""


        CreateProductClassList()
        CreateServerClassList()
        Load_GUIDE(SHOPPING_GUIDE_ID)

        shanchu1.Enabled = False

    End Sub
    Public Sub Load_GUIDE(ByVal GUIDE1 As DevComponents.DotNetBar.Controls.ComboBoxEx)
        Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Shopping_GUIDE")
        Dim dt As New DataTable
        Dim ComboItem_1 As DevComponents.Editors.ComboItem

        ' Every row that Find returns becomes one combo item.
        dt = mydb.Find("", "", "")
        GUIDE1.Items.Clear()
        ' This entry goes to SHOPPING_GUIDE_ID, the combo the load handler passes, so there it
        ' sits ahead of the guide rows.
        SHOPPING_GUIDE_ID.Items.Add("全部")
        For Each dr As DataRow In dt.Rows
            ComboItem_1 = New DevComponents.Editors.ComboItem
            ComboItem_1.Text = dr("GUIDE_NAME").ToString
            ' The whole DataRow is kept in Tag, so code that reads the selection can get any guide
            ' column, not just the name.
            ComboItem_1.Tag = dr
            GUIDE1.Items.Add(ComboItem_1)
        Next
        ' Selection is only set when rows exist, and index 0 is the literal entry added above.
        If dt.Rows.Count > 0 Then GUIDE1.SelectedIndex = 0

        mydb = Nothing
        dt = Nothing
    End Sub

    Public Sub LoadVwList()

        Dim dt As New DataTable
        Dim i As Integer
        Dim wheresql As String
        ' DEAL_DATE must fall on or after the StarData day and on or before the EndData day.
        ' Example: start 3rd, end 5th, deal on 4th gives DateDiff to end = 1 (>= 0) and to start =
        ' -1 (<= 0), so the deal is kept.
        wheresql = "DateDiff('d',DEAL_DATE,#" & EndData.Value.ToShortDateString & "#)>=0  and  DateDiff('d',DEAL_DATE,#" & StarData.Value.ToShortDateString & "#)<=0"
        ' Single quotes are doubled so typed text cannot end the SQL string literal.
        If OPERATOR_ID.Text <> "" Then wheresql = wheresql & " and  OPERATOR_ID='" & OPERATOR_ID.Text.Replace("'", "''") & "'  "
        ' One text box matches a substring of either the member number or the member name.
        If MEMBER_NO.Text <> "" Then wheresql = wheresql & " and  (MEMBER.MEMBER_NO like'%" & MEMBER_NO.Text.Replace("'", "''") & "%'or MEMBER_NAME like'%" & MEMBER_NO.Text.Replace("'", "''") & "%') "
        ' mydb is not declared in this method, so it must already be set on the class before any
        ' call.
        dt = mydb.Find("", wheresql, "")

            ' Clearing first keeps row i in step with result row i inside the loop.
            DataGridViewX1.Rows.Clear()
            For i = 0 To dt.Rows.Count - 1
                DataGridViewX1.Rows.Add()
                With DataGridViewX1.Rows(i)
                .Cells(0).Value = dt.Rows(i)("DEAL_HISTORY_ID").ToString
                .Cells(1).Value = dt.Rows(i)("MEMBER_Name").ToString
                .Cells(2).Value = dt.Rows(i)("MEMBER.MEMBER_NO").ToString
                .Cells(3).Value = dt.Rows(i)("DEAL_DATETIME").ToString
                .Cells(4).Value = dt.Rows(i)("YINGSHOU_MONEY").ToString
                .Cells(5).Value = dt.Rows(i)("SHISHOU_MONEY").ToString
                .Cells(6).Value = dt.Rows(i)("Owe_Money").ToString
                .Cells(7).Value = dt.Rows(i)("YOUHUI_MONEY").ToString
                .Cells(8).Value = dt.Rows(i)("SHISHOU_CASH").ToString
                .Cells(9).Value = dt.Rows(i)("KOUCHU_CARD_BALANCE").ToString
                .Cells(10).Value = dt.Rows(i)("KOUCHU_DEALTIME").ToString
                .Cells(11).Value = dt.Rows(i)("Item_Amount").ToString
                .Cells(12).Value = dt.Rows(i)("Vouchers").ToString
                .Cells(13).Value = dt.Rows(i)("Bank_Card").ToString
                .Cells(14).Value = dt.Rows(i)("BONUS").ToString
                .Cells(15).Value = dt.Rows(i)("Redeemable_For_Cash").ToString
                .Cells(16).Value = dt.Rows(i)("Check_1").ToString
                .Cells(17).Value = dt.Rows(i)("Deposit").ToString
                .Cells(18).Value = dt.Rows(i)("Free_Single").ToString
                .Cells(19).Value = dt.Rows(i)("Other").ToString
                .Cells(20).Value = dt.Rows(i)("GET_BONUS").ToString
                .Cells(21).Value = dt.Rows(i)("PAY_TYPE").ToString
                .Cells(22).Value = dt.Rows(i)("Payment").ToString
                .Cells(23).Value = dt.Rows(i)("Service_No").ToString
                .Cells(24).Value = dt.Rows(i)("COMMENT").ToString
                .Cells(25).Value = dt.Rows(i)("OPERATOR_ID").ToString


                ' Totals are added onto whatever the text boxes already hold and are not reset
                ' here, so each box must hold a number before the call. These columns have no null
                ' check, unlike those below.
                YINGSHOU_MONEY.Text = YINGSHOU_MONEY.Text + dt.Rows(i)("YINGSHOU_MONEY")
                SHISHOU_MONEY.Text = SHISHOU_MONEY.Text + dt.Rows(i)("SHISHOU_MONEY")
                YOUHUI_MONEY.Text = YOUHUI_MONEY.Text + dt.Rows(i)("YOUHUI_MONEY")
                SHISHOU_CASH.Text = SHISHOU_CASH.Text + dt.Rows(i)("SHISHOU_CASH")
                KOUCHU_CARD_BALANCE.Text = KOUCHU_CARD_BALANCE.Text + dt.Rows(i)("KOUCHU_CARD_BALANCE")
                KOUCHU_DEALTIME.Text = KOUCHU_DEALTIME.Text + dt.Rows(i)("KOUCHU_DEALTIME")
                GET_BONUS.Text = GET_BONUS.Text + dt.Rows(i)("GET_BONUS")

                ' A null Owe_Money gives an empty ToString, and adding 0.0 keeps the running total
                ' numeric.
                If dt.Rows(i)("Owe_Money").ToString <> "" Then
                    qiankuan.Text = qiankuan.Text + dt.Rows(i)("Owe_Money")
                Else
                    qiankuan.Text = qiankuan.Text + 0.0
                End If

                If dt.Rows(i)("Vouchers").ToString <> "" Then
                    daijingjuan_1.Text = daijingjuan_1.Text + dt.Rows(i)("Vouchers")
                Else
                    daijingjuan_1.Text = daijingjuan_1.Text + 0.0
                End If

                If dt.Rows(i)("Bank_Card").ToString <> "" Then
                    yinghuangka_1.Text = yinghuangka_1.Text + dt.Rows(i)("Bank_Card")
                Else
                    yinghuangka_1.Text = yinghuangka_1.Text + 0.0
                End If

                ' Without an else branch, a null BONUS just leaves jifen_1 unchanged.
                If dt.Rows(i)("BONUS").ToString <> "" Then
                    jifen_1.Text = jifen_1.Text + dt.Rows(i)("BONUS")
                End If

                If dt.Rows(i)("Check_1").ToString <> "" Then
                    zhipiao_1.Text = zhipiao_1.Text + dt.Rows(i)("Check_1")
                Else
                    zhipiao_1.Text = zhipiao_1.Text + 0.0
                End If

                If dt.Rows(i)("Deposit").ToString <> "" Then
                    dingjing_1.Text = dingjing_1.Text + dt.Rows(i)("Deposit")
                Else
                    dingjing_1.Text = dingjing_1.Text + 0.0
                End If

                If dt.Rows(i)("Free_Single").ToString <> "" Then
                    miandan_1.Text = miandan_1.Text + dt.Rows(i)("Free_Single")
                Else
                    miandan_1.Text = miandan_1.Text + 0.0
                End If

                If dt.Rows(i)("Other").ToString <> "" Then
                    qita_1.Text = qita_1.Text + dt.Rows(i)("Other")
                Else
                    qita_1.Text = qita_1.Text + 0.0
                End If

                If dt.Rows(i)("Redeemable_For_Cash").ToString <> "" Then
                    dunhuanjinge.Text = dunhuanjinge.Text + dt.Rows(i)("Redeemable_For_Cash")
                Else
                    dunhuanjinge.Text = dunhuanjinge.Text + 0.0
                End If
                ' This reduces to SHISHOU_MONEY minus the absolute owed amount, card, vouchers,
                ' bank card, check, free and other. Example: 100 received, owed -10, card 30,
                ' vouchers 20 gives 100 - 10 - 30 - 20 = 40. It is recomputed from the running
                ' totals on every row, so it holds the full result after the last one.
                shijishoujinge.Text = Val(SHISHOU_CASH.Text) - (Val(SHISHOU_CASH.Text) + Math.Abs(Val(qiankuan.Text)) + Val(KOUCHU_CARD_BALANCE.Text) + Val(daijingjuan_1.Text) + Val(yinghuangka_1.Text) + Val(zhipiao_1.Text) + Val(miandan_1.Text) + Val(qita_1.Text) - Val(SHISHOU_MONEY.Text))
            End With

        Next i
            ' After the loop i equals the row count. Two rows are added, and the totals go into i
            ' + 1, so row i stays blank as a gap. Example: 3 records fill rows 0-2, then rows 3
            ' and 4 are added and the totals land in row 4.
            DataGridViewX1.Rows.Add(2)
            With DataGridViewX1.Rows(i + 1)
                .Cells(0).Value = "合计："
                .Cells(4).Value = YINGSHOU_MONEY.Text
                .Cells(5).Value = SHISHOU_MONEY.Text
                .Cells(6).Value = qiankuan.Text
                .Cells(7).Value = YOUHUI_MONEY.Text
                .Cells(8).Value = SHISHOU_CASH.Text
                .Cells(9).Value = KOUCHU_CARD_BALANCE.Text
                .Cells(10).Value = KOUCHU_DEALTIME.Text
                .Cells(12).Value = daijingjuan_1.Text
                .Cells(13).Value = yinghuangka_1.Text
                .Cells(14).Value = jifen_1.Text
                .Cells(15).Value = dunhuanjinge.Text
                .Cells(16).Value = zhipiao_1.Text
                .Cells(17).Value = dingjing_1.Text
                .Cells(18).Value = miandan_1.Text
                .Cells(19).Value = qita_1.Text
                .Cells(20).Value = GET_BONUS.Text
                ' Only columns 0 to 16 of the totals row are coloured red.
                For n = 0 To 16
                    .Cells(n).Style.ForeColor = Color.Red
                Next
                dt = Nothing
            End With

    End Sub

End Class
