' Builds two reports over deal history for the ConsumeStat control: a per-member summary of
' amounts by payment kind, and a line-by-line detail list of items sold, each filtered by a date
' range and optional text boxes on the control. Both loaders add a grid row for each result row
' and add each amount into a text box as they go. They then append a blank row and a red totals
' row copied from those boxes. The loaders only add to the totals boxes and never clear them, so
' the boxes must hold numeric text before each call. ButtonX1 resets a set of total boxes and
' calls LoadVwList, and ButtonX2 writes DataGridViewX1 to a file after a permission check.
Imports DevComponents.DotNetBar
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Partial Public Class ConsumeStat
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fills DataGridViewX2 with one row per member whose deals fall between StarData1 and
    ''' EndData1, grouped by MEMBER.MEMBER_NO, and adds each column's total into the 1-suffixed and
    ''' _2-suffixed text boxes.
    ''' </summary>
    Public Sub LoadVwSumList()
        Dim dt4 As New DataTable

        ' Each amount column is summed per member and given an alias with a trailing 1 (Check_1
        ' becomes Check_11), and the rows below are read by those aliases; MEMBER_NAME uses max
        ' only so it can appear beside the grouped key.
        Dim strsql4 As String = "SELECT MEMBER.MEMBER_NO,max(MEMBER_NAME) as MEMBER_NAME, sum(YINGSHOU_MONEY) as " & _
        " YINGSHOU_MONEY1,sum(SHISHOU_MONEY) as SHISHOU_MONEY1," & _
        " sum(Owe_Money) as Owe_Money1,sum(YOUHUI_MONEY) as YOUHUI_MONEY1," & _
        " sum(SHISHOU_CASH) as SHISHOU_CASH1, sum(KOUCHU_CARD_BALANCE) as KOUCHU_CARD_BALANCE1," & _
        "sum(Vouchers)as Vouchers1,sum(Bank_Card)as Bank_Card1,sum(BONUS)as BONUS1,sum(Redeemable_For_Cash)as Redeemable_For_Cash1,sum(Check_1)as Check_11,sum(Deposit)as Deposit1,sum(Free_Single)as Free_Single1,sum(Other)as Other1,sum(KOUCHU_DEALTIME) as KOUCHU_DEALTIME1, sum(GET_BONUS) as GET_BONUS1 FROM View_DEAL_HISTORY "
        Dim Where4 As String

        ' The # date literals come from ToShortDateString, so their format follows the current
        ' culture. DateDiff('d', DEAL_DATE, end) >= 0 keeps deals on or before the end day, and
        ' DateDiff('d', DEAL_DATE, start) <= 0 keeps deals on or after the start day, so a deal on
        ' either boundary day gives 0 and is kept.
        Where4 = "Where DateDiff('d',DEAL_DATE,#" & EndData1.Value.ToShortDateString & "#)>=0 " & _
        " and  DateDiff('d',DEAL_DATE,#" & StarData1.Value.ToShortDateString & "#)<=0"


        ' One text box matches either the member number or the member name exactly; single quotes
        ' are doubled so a value containing an apostrophe stays inside the SQL string literal.
        If MEMBER_NO1.Text <> "" Then
            Where4 = Where4 & " and ( MEMBER.MEMBER_NO ='" + MEMBER_NO1.Text.Replace("'", "''") + "' or MEMBER_NAME ='" + MEMBER_NO1.Text.Replace("'", "''") + "') "
        End If

        strsql4 = strsql4 & Where4 & " group by MEMBER.MEMBER_NO"


        dt4 = mydb.Find(strsql4)
        ' Clearing first makes index t4 point at the row just added by Rows.Add.
        DataGridViewX2.Rows.Clear()
        Dim t4 As Integer
        ' Cells 0 to 17 follow the order of the selected aggregates, with Redeemable_For_Cash1 at
        ' 11 and Check_11 at 12; the totals row below uses the same positions.
        For t4 = 0 To dt4.Rows.Count - 1
            DataGridViewX2.Rows.Add()
            Dim dr4 As DataGridViewRow
            dr4 = DataGridViewX2.Rows(t4)
            dr4.Cells(0).Value = dt4.Rows(t4)("MEMBER_NO").ToString
            dr4.Cells(1).Value = dt4.Rows(t4)("MEMBER_NAME").ToString
            dr4.Cells(2).Value = dt4.Rows(t4)("YINGSHOU_MONEY1").ToString
            dr4.Cells(3).Value = dt4.Rows(t4)("SHISHOU_MONEY1").ToString
            dr4.Cells(4).Value = dt4.Rows(t4)("Owe_Money1").ToString
            dr4.Cells(5).Value = dt4.Rows(t4)("YOUHUI_MONEY1").ToString
            dr4.Cells(6).Value = dt4.Rows(t4)("SHISHOU_CASH1").ToString
            dr4.Cells(7).Value = dt4.Rows(t4)("KOUCHU_CARD_BALANCE1").ToString
            dr4.Cells(8).Value = dt4.Rows(t4)("Vouchers1").ToString
            dr4.Cells(9).Value = dt4.Rows(t4)("Bank_Card1").ToString
            dr4.Cells(10).Value = dt4.Rows(t4)("BONUS1").ToString
            dr4.Cells(11).Value = dt4.Rows(t4)("Redeemable_For_Cash1").ToString
            dr4.Cells(12).Value = dt4.Rows(t4)("Check_11").ToString
            dr4.Cells(13).Value = dt4.Rows(t4)("Deposit1").ToString
            dr4.Cells(14).Value = dt4.Rows(t4)("Free_Single1").ToString
            dr4.Cells(15).Value = dt4.Rows(t4)("Other1").ToString
            dr4.Cells(16).Value = dt4.Rows(t4)("KOUCHU_DEALTIME1").ToString
            dr4.Cells(17).Value = dt4.Rows(t4)("GET_BONUS1").ToString

            ' String + Object is late-bound and converts the box text to a number and adds instead
            ' of concatenating, so "0" + 120.5 gives 120.5, then "120.5" + 30 gives "150.5".
            ' Nothing here resets the boxes, so a second call adds onto the first call's totals
            ' unless the caller sets them back to 0.
            YINGSHOU_MONEY1.Text = YINGSHOU_MONEY1.Text + dt4.Rows(t4)("YINGSHOU_MONEY1")
            SHISHOU_MONEY1.Text = SHISHOU_MONEY1.Text + dt4.Rows(t4)("SHISHOU_MONEY1")
            YOUHUI_MONEY1.Text = YOUHUI_MONEY1.Text + dt4.Rows(t4)("YOUHUI_MONEY1")
            SHISHOU_CASH1.Text = SHISHOU_CASH1.Text + dt4.Rows(t4)("SHISHOU_CASH1")
            KOUCHU_CARD_BALANCE1.Text = KOUCHU_CARD_BALANCE1.Text + dt4.Rows(t4)("KOUCHU_CARD_BALANCE1")
            KOUCHU_DEALTIME1.Text = KOUCHU_DEALTIME1.Text + dt4.Rows(t4)("KOUCHU_DEALTIME1")
            GET_BONUS1.Text = GET_BONUS1.Text + dt4.Rows(t4)("GET_BONUS1")

            ' A SUM over only NULL values returns NULL, whose ToString is empty, so 0 is added
            ' instead, which still rewrites the box text as a number.
            If dt4.Rows(t4)("Owe_Money1").ToString <> "" Then
                zongqiankuan.Text = zongqiankuan.Text + dt4.Rows(t4)("Owe_Money1")
            Else
                zongqiankuan.Text = (zongqiankuan.Text) + 0
            End If
            If dt4.Rows(t4)("Vouchers1").ToString <> "" Then
                daijingjuan_2.Text = daijingjuan_2.Text + dt4.Rows(t4)("Vouchers1")
            Else
                daijingjuan_2.Text = daijingjuan_2.Text + 0
            End If
            If dt4.Rows(t4)("Bank_Card1").ToString <> "" Then
                yinghangka_2.Text = yinghangka_2.Text + dt4.Rows(t4)("Bank_Card1")
            Else
                yinghangka_2.Text = yinghangka_2.Text + 0
            End If
            If dt4.Rows(t4)("BONUS1").ToString <> "" Then
                jifen_2.Text = jifen_2.Text + dt4.Rows(t4)("BONUS1")
            Else
                jifen_2.Text = jifen_2.Text + 0
            End If
            If dt4.Rows(t4)("Check_11").ToString <> "" Then
                zhipiao_2.Text = zhipiao_2.Text + dt4.Rows(t4)("Check_11")
            Else
                zhipiao_2.Text = zhipiao_2.Text + 0
            End If
            If dt4.Rows(t4)("Deposit1").ToString <> "" Then
                dingjing_2.Text = dingjing_2.Text + dt4.Rows(t4)("Deposit1")
            Else
                dingjing_2.Text = dingjing_2.Text + 0
            End If
            If dt4.Rows(t4)("Free_Single1").ToString <> "" Then
                miandan_2.Text = miandan_2.Text + dt4.Rows(t4)("Free_Single1")
            Else
                miandan_2.Text = miandan_2.Text + 0
            End If
            If dt4.Rows(t4)("Other1").ToString <> "" Then
                qita_2.Text = qita_2.Text + dt4.Rows(t4)("Other1")
            Else
                qita_2.Text = qita_2.Text + 0
            End If
            If dt4.Rows(t4)("Redeemable_For_Cash1").ToString <> "" Then
                jinfendunxianjin.Text = jinfendunxianjin.Text + dt4.Rows(t4)("Redeemable_For_Cash1")
            Else
                jinfendunxianjin.Text = jinfendunxianjin.Text + 0
            End If

        Next
        Dim dr44 As DataGridViewRow
        dr44 = Nothing
        ' After the loop t4 equals the number of data rows, so Rows.Add(2) puts a blank spacer at
        ' t4 and the totals at t4 + 1. With 3 members, rows 0–2 hold data, row 3 is blank and row
        ' 4 holds the totals; with no results, row 0 is blank and row 1 holds the totals.
        DataGridViewX2.Rows.Add(2)
        dr44 = DataGridViewX2.Rows(t4 + 1)
        ' 合计： means "Total:"; cell 1 stays empty, and every other cell copies the box that
        ' accumulated its column.
        dr44.Cells(0).Value = "合计："
        dr44.Cells(2).Value = YINGSHOU_MONEY1.Text
        dr44.Cells(3).Value = SHISHOU_MONEY1.Text
        dr44.Cells(4).Value = zongqiankuan.Text
        dr44.Cells(5).Value = YOUHUI_MONEY1.Text
        dr44.Cells(6).Value = SHISHOU_CASH1.Text
        dr44.Cells(7).Value = KOUCHU_CARD_BALANCE1.Text
        dr44.Cells(8).Value = daijingjuan_2.Text
        dr44.Cells(9).Value = yinghangka_2.Text
        dr44.Cells(10).Value = jifen_2.Text
        dr44.Cells(11).Value = jinfendunxianjin.Text
        dr44.Cells(12).Value = zhipiao_2.Text
        dr44.Cells(13).Value = dingjing_2.Text
        dr44.Cells(14).Value = miandan_2.Text
        dr44.Cells(15).Value = qita_2.Text
        dr44.Cells(16).Value = KOUCHU_DEALTIME1.Text
        dr44.Cells(17).Value = GET_BONUS1.Text
        Dim j As Integer
        ' Colors cells 0 through 16 of the totals row red; cell 17 keeps its default color.
        For j = 0 To 16
            dr44.Cells(j).Style.ForeColor = Color.Red
        Next
        dt4 = Nothing
        dr44 = Nothing
    End Sub

    ''' <summary>
    ''' Fills DataGridViewX3 with one row per deal line from mybb.Find and sums quantity, charge
    ''' package, total price and commission into text boxes for a totals row.
    ''' </summary>
    Public Sub LoadVwListmingxi()
        Dim dt1 As New DataTable
        Dim Where3 As String

        ' Uses the same inclusive day test as the summary, with DateTime_track as the start and
        ' DateTime_track1 as the end; this condition has no leading Where keyword, unlike the
        ' summary query.
        Where3 = "DateDiff('d',DEAL_DATE,#" & DateTime_track.Value.ToShortDateString & "#)<=0 " & _
        " and  DateDiff('d',DEAL_DATE,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"

        If shangping_text1.Text <> "" Then
            Where3 = Where3 & " and (PRODUCT_INFO_ID='" + shangping_text1.Text.Replace("'", "''") + "' Or PRODUCT_NAME='" + shangping_text1.Text.Replace("'", "''") + "') "
        End If
        If huiyuan_1.Text <> "" Then
            Where3 = Where3 & " and (MEMBER.MEMBER_NO='" + huiyuan_1.Text.Replace("'", "''") + "' Or MEMBER_NAME='" + huiyuan_1.Text.Replace("'", "''") + "') "
        End If

        ' 全部 ("all") keeps every item of type 商品 (goods) for the first box or 服务 (service) for the
        ' second, and any other selection filters by that group name. The clauses are joined with
        ' AND, so with both boxes checked a row must meet both conditions.
        If CheckBoxX1.Checked = True Then
            If PRODUCT_GROUP_ID.Items.Count > 0 Then
                If PRODUCT_GROUP_ID.SelectedItem.ToString = "全部" Then
                    Where3 = Where3 & " and PRODUCT_Type='商品' "
                Else
                    Where3 = Where3 & " and PRODUCT_GROUP_NAME='" & PRODUCT_GROUP_ID.SelectedItem.ToString.Replace("'", "''") & "'"
                End If
            End If
        End If
        If CheckBoxX2.Checked = True Then
            If PRODUCT_GROUP_ID2.Items.Count > 0 Then
                If PRODUCT_GROUP_ID2.SelectedItem.ToString = "全部" Then
                    Where3 = Where3 & " and PRODUCT_Type='服务' "
                Else
                    Where3 = Where3 & " and PRODUCT_GROUP_NAME='" & PRODUCT_GROUP_ID2.SelectedItem.ToString.Replace("'", "''") & "' "
                End If
            End If
        End If

        ' Only a specific guide adds a filter; its id comes from the selected item's tag indexed
        ' by "GUIDE_ID" and goes in unquoted, so it is compared as a number.
        If SHOPPING_GUIDE_ID.SelectedItem.ToString = "全部" Then

        Else
            Where3 = Where3 & " and SHOPPING_GUIDE_ID=" & SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID") & " "
        End If


        ' The built condition is Find's second argument. The fields read below include qualified
        ' names such as MEMBER.MEMBER_NO and Deal_Detail.Charge_package, so the returned table
        ' must carry those exact column names.
        dt1 = mybb.Find("", Where3, "")
        DataGridViewX3.Rows.Clear()
        Dim t1 As Integer
        For t1 = 0 To dt1.Rows.Count - 1
            DataGridViewX3.Rows.Add()
            Dim dr1 As DataGridViewRow
            dr1 = DataGridViewX3.Rows(t1)
            dr1.Cells(0).Value = dt1.Rows(t1)("DEAL_HISTORY_ID").ToString
            dr1.Cells(1).Value = dt1.Rows(t1)("DEAL_DATETIME").ToString
            dr1.Cells(2).Value = dt1.Rows(t1)("MEMBER.MEMBER_NO").ToString
            dr1.Cells(3).Value = dt1.Rows(t1)("MEMBER_NAME").ToString
            dr1.Cells(4).Value = dt1.Rows(t1)("PRODUCT_INFO_ID").ToString
            dr1.Cells(5).Value = dt1.Rows(t1)("PRODUCT_GROUP_NAME").ToString
            dr1.Cells(6).Value = dt1.Rows(t1)("PRODUCT_NAME").ToString
            dr1.Cells(7).Value = dt1.Rows(t1)("BUY_COUNT").ToString
            dr1.Cells(8).Value = dt1.Rows(t1)("Deal_Detail.Charge_package").ToString
            dr1.Cells(9).Value = dt1.Rows(t1)("TOTAL_PRICE").ToString
            dr1.Cells(10).Value = dt1.Rows(t1)("Deduct_a_percentage").ToString
            dr1.Cells(11).Value = dt1.Rows(t1)("PROPORTIONAL").ToString
            dr1.Cells(12).Value = dt1.Rows(t1)("COMMISSION_MONEY").ToString
            dr1.Cells(13).Value = dt1.Rows(t1)("GUIDE_NO").ToString
            dr1.Cells(14).Value = dt1.Rows(t1)("GUIDE_NAME").ToString
            ' A payment category, when present, is appended in brackets: PAY_TYPE "Card" with
            ' category "Gold" shows "Card [Gold]".
            If dt1.Rows(t1)("Payment_category").ToString <> "" Then
                dr1.Cells(15).Value = dt1.Rows(t1)("PAY_TYPE").ToString & " [" & dt1.Rows(t1)("Payment_category").ToString & "]"
            Else
                dr1.Cells(15).Value = dt1.Rows(t1)("PAY_TYPE").ToString
            End If
            dr1.Cells(16).Value = dt1.Rows(t1)("COMMENT").ToString
            dr1.Cells(17).Value = dt1.Rows(t1)("OPERATOR_ID").ToString

            ' Reassigned on each pass, so after the loop it holds the row count before the spacer
            ' and totals rows are added.
            xianshi.Text = DataGridViewX3.Rows.Count
            ' Uses the same late-bound numeric addition as LoadVwSumList, and these boxes are not
            ' reset here either.
            tiche_zong.Text = tiche_zong.Text + dt1.Rows(t1)("COMMISSION_MONEY")
            shishou_1.Text = shishou_1.Text + dt1.Rows(t1)("TOTAL_PRICE")
            suliang_1.Text = suliang_1.Text + dt1.Rows(t1)("BUY_COUNT")
            If dt1.Rows(t1)("Deal_Detail.Charge_package").ToString <> "" Then
                TextBoxX1.Text = TextBoxX1.Text + dt1.Rows(t1)("Deal_Detail.Charge_package")
            Else
                TextBoxX1.Text = TextBoxX1.Text + 0
            End If
        Next
        Dim dr As DataGridViewRow
        dr = Nothing
        ' Uses the summary's layout, with a blank row at t1 and the totals at t1 + 1; only the
        ' quantity, charge package, total price and commission cells are filled.
        DataGridViewX3.Rows.Add(2)
        dr = DataGridViewX3.Rows(t1 + 1)
        dr.Cells(0).Value = "合计："
        dr.Cells(7).Value = suliang_1.Text
        dr.Cells(8).Value = TextBoxX1.Text
        dr.Cells(9).Value = shishou_1.Text
        dr.Cells(12).Value = tiche_zong.Text
        Dim j As Integer
        For j = 0 To 16
            dr.Cells(j).Style.ForeColor = Color.Red
        Next
        dt1 = Nothing
        dr = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        suosuo()
    End Sub
    ''' <summary>
    ''' Assigning the integer 0 stores the text "0", which later late-bound additions can convert.
    ''' The boxes reset here are the unsuffixed and _1 ones, not the boxes LoadVwSumList adds into.
    ''' </summary>
    Public Sub suosuo()
        YINGSHOU_MONEY.Text = 0
        SHISHOU_MONEY.Text = 0
        YOUHUI_MONEY.Text = 0
        SHISHOU_CASH.Text = 0
        KOUCHU_CARD_BALANCE.Text = 0
        KOUCHU_DEALTIME.Text = 0
        GET_BONUS.Text = 0
        qiankuan.Text = 0
        daijingjuan_1.Text = 0
        yinghuangka_1.Text = 0
        jifen_1.Text = 0
        zhipiao_1.Text = 0
        dingjing_1.Text = 0
        miandan_1.Text = 0
        qita_1.Text = 0
        shijishoujinge.Text = 0
        LoadVwList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when gongnenquanxian grants "SUJUDAOCHU"; otherwise the message box
        ' says the feature is for paid users only.
        If (gongnenquanxian("SUJUDAOCHU")) Then
            Dim savefile As String = ""
            ' The default name is 会员消费统计_ followed by the current year, month and day with 年, 月
            ' and 日 markers; Month and Day are not zero-padded.
            SaveFileDialog1.FileName = "会员消费统计_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                savefile = SaveFileDialog1.FileName
                ' Exports DataGridViewX1, not the summary or detail grids filled above; nothing is
                ' written if the dialog is cancelled.
                DataToExecl(DataGridViewX1, savefile)
            End If
        Else

            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", vbInformation, "无操作权限")

        End If
    End Sub

End Class
