' Builds two consumption reports on this form from the deal history: a per-member summary in
' DataGridViewX2 and a per-line detail list in DataGridViewX3. Each loader builds a WHERE clause
' from the form's date pickers and filter boxes and queries through a data helper. It copies every
' result row into its grid and adds each figure onto a text box that serves as a running total.
' After the loop it appends two rows and writes those totals, in red, into the second one. The
' search button zeroes a set of figure boxes before calling LoadVwList, and the export button
' writes DataGridViewX1 to a file behind a permission check.
Imports DevComponents.DotNetBar

Partial Public Class ConsumeStat1
    Inherits System.Windows.Forms.Form

    Public Sub LoadVwSumList()

        Dim i, j As Integer

        Dim sqlVw As String
        Dim vw As New DataTable
        Dim CH As String
        Dim row1 As System.Windows.Forms.DataGridViewRow
        ' Groups the deal view by member number. MEMBER_NAME goes through max() only because every
        ' selected column must be grouped or aggregated. Each summed column gets a 1 suffix, and
        ' the loop reads it back by that name.
        sqlVw = "SELECT MEMBER.MEMBER_NO,max(MEMBER_NAME) as MEMBER_NAME, sum(YINGSHOU_MONEY) as  YINGSHOU_MONEY1,sum(SHISHOU_MONEY) as SHISHOU_MONEY1, sum(Owe_Money) as Owe_Money1,sum(YOUHUI_MONEY) as YOUHUI_MONEY1, sum(SHISHOU_CASH) as SHISHOU_CASH1, sum(KOUCHU_CARD_BALANCE) as KOUCHU_CARD_BALANCE1,sum(Vouchers)as Vouchers1,sum(Bank_Card)as Bank_Card1,sum(BONUS)as BONUS1,sum(Redeemable_For_Cash)as Redeemable_For_Cash1,sum(Check_1)as Check_11,sum(Deposit)as Deposit1,sum(Free_Single)as Free_Single1,sum(Other)as Other1,sum(KOUCHU_DEALTIME) as KOUCHU_DEALTIME1, sum(GET_BONUS) as GET_BONUS1 FROM View_DEAL_HISTORY "
        ' The two DateDiff tests keep deals whose day lies between StarData1 and EndData1
        ' inclusive, since a difference of zero passes on either bound. The #...# literals are
        ' Access-style dates built from the short date string.
        CH = "Where DateDiff('d',DEAL_DATE,#" & EndData1.Value.ToShortDateString & "#)>=0  and  DateDiff('d',DEAL_DATE,#" & StarData1.Value.ToShortDateString & "#)<=0"
        ' One box matches either the member number or the member name. Doubling single quotes
        ' keeps a value that contains an apostrophe inside the SQL literal.
        If MEMBER_NO1.Text <> "" Then
            CH = CH & " and ( MEMBER.MEMBER_NO ='" + MEMBER_NO1.Text.Replace("'", "''") & "' or MEMBER_NAME ='" + MEMBER_NO1.Text.Replace("'", "''") & "') "
        End If
        sqlVw = sqlVw + CH + " group by MEMBER.MEMBER_NO"
        vw = mydb.Find(sqlVw)
        ' Clearing the grid means each call rebuilds it. The total text boxes are not reset here,
        ' so they keep adding onto whatever they already hold.
        DataGridViewX2.Rows.Clear()
        For i = 0 To vw.Rows.Count - 1
            DataGridViewX2.Rows.Add()
            row1 = DataGridViewX2.Rows.Item(i)
            row1.Cells(0).Value = vw.Rows(i)("MEMBER_NO").ToString()
            row1.Cells(1).Value = vw.Rows(i)("MEMBER_NAME").ToString()
            row1.Cells(2).Value = vw.Rows(i)("YINGSHOU_MONEY1").ToString()
            row1.Cells(3).Value = vw.Rows(i)("SHISHOU_MONEY1").ToString()
            row1.Cells(4).Value = vw.Rows(i)("Owe_Money1").ToString()
            row1.Cells(5).Value = vw.Rows(i)("YOUHUI_MONEY1").ToString()
            row1.Cells(6).Value = vw.Rows(i)("SHISHOU_CASH1").ToString()
            row1.Cells(7).Value = vw.Rows(i)("KOUCHU_CARD_BALANCE1").ToString()
            row1.Cells(8).Value = vw.Rows(i)("Vouchers1").ToString()
            row1.Cells(9).Value = vw.Rows(i)("Bank_Card1").ToString()
            row1.Cells(10).Value = vw.Rows(i)("BONUS1").ToString()
            row1.Cells(11).Value = vw.Rows(i)("Redeemable_For_Cash1").ToString()
            row1.Cells(12).Value = vw.Rows(i)("Check_11").ToString()
            row1.Cells(13).Value = vw.Rows(i)("Deposit1").ToString()
            row1.Cells(14).Value = vw.Rows(i)("Free_Single1").ToString()
            row1.Cells(15).Value = vw.Rows(i)("Other1").ToString()
            row1.Cells(16).Value = vw.Rows(i)("KOUCHU_DEALTIME1").ToString()
            row1.Cells(17).Value = vw.Rows(i)("GET_BONUS1").ToString()

            ' Text += value is late-bound numeric addition: the box's text is converted to a
            ' number, the column value is added, and the sum is written back as text. Each box
            ' must therefore hold a number before the first row.
            YINGSHOU_MONEY1.Text += vw.Rows(i)("YINGSHOU_MONEY1")
            SHISHOU_MONEY1.Text += vw.Rows(i)("SHISHOU_MONEY1")
            YOUHUI_MONEY1.Text += vw.Rows(i)("YOUHUI_MONEY1")
            SHISHOU_CASH1.Text += vw.Rows(i)("SHISHOU_CASH1")
            KOUCHU_CARD_BALANCE1.Text += vw.Rows(i)("KOUCHU_CARD_BALANCE1")
            KOUCHU_DEALTIME1.Text += vw.Rows(i)("KOUCHU_DEALTIME1")
            GET_BONUS1.Text += vw.Rows(i)("GET_BONUS1")

            ' A member with no values in this column sums to DBNull, whose text is empty. Adding
            ' 0.0 instead keeps the total numeric, e.g. 12.5 followed by an empty group stays
            ' 12.5.
            If vw.Rows(i)("Owe_Money1").ToString <> "" Then
                zongqiankuan.Text += vw.Rows(i)("Owe_Money1")
            Else
                zongqiankuan.Text += 0.0
            End If
            If vw.Rows(i)("Vouchers1").ToString <> "" Then
                daijingjuan_2.Text += vw.Rows(i)("Vouchers1")
            Else
                daijingjuan_2.Text += 0.0
            End If
            If vw.Rows(i)("Bank_Card1").ToString <> "" Then
                yinghangka_2.Text += vw.Rows(i)("Bank_Card1")
            Else
                yinghangka_2.Text += 0.0
            End If
            If vw.Rows(i)("BONUS1").ToString <> "" Then
                jifen_2.Text += vw.Rows(i)("BONUS1")
            Else
                jifen_2.Text += 0.0
            End If

            If vw.Rows(i)("Check_11").ToString <> "" Then
                zhipiao_2.Text += vw.Rows(i)("Check_11")
            Else
                zhipiao_2.Text += 0.0
            End If

            If vw.Rows(i)("Deposit1").ToString <> "" Then
                dingjing_2.Text += vw.Rows(i)("Deposit1")
            Else
                dingjing_2.Text += 0.0
            End If

            If vw.Rows(i)("Free_Single1").ToString <> "" Then
                miandan_2.Text += vw.Rows(i)("Free_Single1")
            Else
                miandan_2.Text += 0.0
            End If


            If vw.Rows(i)("Other1").ToString <> "" Then
                qita_2.Text += vw.Rows(i)("Other1")
            Else
                qita_2.Text += 0.0
            End If

            If vw.Rows(i)("Redeemable_For_Cash1").ToString <> "" Then
                jinfendunxianjin.Text += vw.Rows(i)("Redeemable_For_Cash1")
            Else
                jinfendunxianjin.Text += 0.0
            End If


        Next
        row1 = Nothing

        ' After the loop, i equals the row count, and it is also 0 when nothing matched. Add(2)
        ' therefore creates rows i and i+1: row i stays blank as a spacer and row i+1 gets the
        ' totals. With 3 members, rows 0 to 2 hold data, row 3 is blank and row 4 holds the
        ' totals.
        DataGridViewX2.Rows.Add(2)
        row1 = DataGridViewX2.Rows.Item(i + 1)
        ' Column 1, the member name, stays empty in the totals row.
        row1.Cells(0).Value = "合计："
        row1.Cells(2).Value = YINGSHOU_MONEY1.Text
        row1.Cells(3).Value = SHISHOU_MONEY1.Text
        row1.Cells(4).Value = zongqiankuan.Text
        row1.Cells(5).Value = YOUHUI_MONEY1.Text
        row1.Cells(6).Value = SHISHOU_CASH1.Text
        row1.Cells(7).Value = KOUCHU_CARD_BALANCE1.Text
        row1.Cells(8).Value = daijingjuan_2.Text
        row1.Cells(9).Value = yinghangka_2.Text
        row1.Cells(10).Value = jifen_2.Text
        row1.Cells(11).Value = jinfendunxianjin.Text
        row1.Cells(12).Value = zhipiao_2.Text
        row1.Cells(13).Value = dingjing_2.Text
        row1.Cells(14).Value = miandan_2.Text
        row1.Cells(15).Value = qita_2.Text
        row1.Cells(16).Value = KOUCHU_DEALTIME1.Text
        row1.Cells(17).Value = GET_BONUS1.Text

        ' Colours the first seventeen cells red so the totals row stands out from the data.
        For j = 0 To 16
            row1.Cells(j).Style.ForeColor = Color.Red
        Next
        vw = Nothing
        row1 = Nothing
    End Sub
    ''' <summary>
    ''' Fills DataGridViewX3 with one row per deal line for the chosen period and filters, then
    ''' totals quantity, charge package, price and commission.
    ''' </summary>
    Public Sub LoadVwListmingxi()

        Dim i, j As Integer
        Dim sqlVw As String
        Dim vw As DataTable
        Dim CH As String
        Dim row1 As System.Windows.Forms.DataGridViewRow
        vw = New DataTable

        ' Uses the same inclusive day range as the summary, here from DateTime_track to
        ' DateTime_track1, with the two bounds written in the opposite order.
        CH = "DateDiff('d',DEAL_DATE,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',DEAL_DATE,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"


        ' The product box matches either the product id or the product name, with quotes doubled
        ' as in the summary.
        If shangping_text1.Text <> "" Then
            CH = CH & " and (PRODUCT_INFO_ID='" & shangping_text1.Text.Replace("'", "''") & "' Or PRODUCT_NAME='" & shangping_text1.Text.Replace("'", "''") & "') "
        End If
        If huiyuan_1.Text <> "" Then
            CH = CH & " and (MEMBER.MEMBER_NO='" & huiyuan_1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & huiyuan_1.Text.Replace("'", "''") & "') "
        End If
        ' With the goods box on, 全部 (all) restricts rows to type 商品 and any other choice restricts
        ' them to that product group. The service box below does the same for type 服务. With both
        ' boxes on, the two conditions are joined with and, so a row must satisfy both.
        If Me.CheckBoxX1.Checked = True Then
            If (Me.PRODUCT_GROUP_ID.Items.Count > 0) Then
                If PRODUCT_GROUP_ID.SelectedItem.ToString() = "全部" Then
                    CH = CH + " and PRODUCT_Type='商品' "
                Else
                    CH = CH + " and PRODUCT_GROUP_NAME='" + PRODUCT_GROUP_ID.SelectedItem.ToString().Replace("'", "''") + "'"
                End If
            End If
        End If
        If Me.CheckBoxX2.Checked = True Then
            If (Me.PRODUCT_GROUP_ID2.Items.Count > 0) Then
                If PRODUCT_GROUP_ID2.SelectedItem.ToString() = "全部" Then
                    CH = CH + " and PRODUCT_Type='服务' "
                Else
                    CH = CH + " and PRODUCT_GROUP_NAME='" + PRODUCT_GROUP_ID2.SelectedItem.ToString().Replace("'", "''") + "' "
                End If
            End If
        End If

        ' 全部 adds no guide filter. Otherwise the guide id is read from the selected item's Tag and
        ' inserted without quotes, as a number.
        If SHOPPING_GUIDE_ID.SelectedItem.ToString = "全部" Then
        Else
            CH = CH + " and SHOPPING_GUIDE_ID=" & SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID") & " "
        End If
        ' Unlike the summary, no query text is built here; only the condition is passed to
        ' mybb.Find, as its second argument.
        vw = mybb.Find("", CH, "")

        DataGridViewX3.Rows.Clear()
        For i = 0 To vw.Rows.Count - 1
            DataGridViewX3.Rows.Add()
            row1 = DataGridViewX3.Rows.Item(i)
            row1.Cells(0).Value = vw.Rows(i)("DEAL_HISTORY_ID").ToString()
            row1.Cells(1).Value = vw.Rows(i)("DEAL_DATETIME").ToString()
            ' Columns such as MEMBER.MEMBER_NO and Deal_Detail.Charge_package keep their table
            ' prefix in the result, so the lookup must use the qualified name.
            row1.Cells(2).Value = vw.Rows(i)("MEMBER.MEMBER_NO").ToString()
            row1.Cells(3).Value = vw.Rows(i)("MEMBER_NAME").ToString()
            row1.Cells(4).Value = vw.Rows(i)("PRODUCT_INFO_ID").ToString()
            row1.Cells(5).Value = vw.Rows(i)("PRODUCT_GROUP_NAME").ToString()
            row1.Cells(6).Value = vw.Rows(i)("PRODUCT_NAME").ToString()
            row1.Cells(7).Value = vw.Rows(i)("BUY_COUNT").ToString()
            row1.Cells(8).Value = vw.Rows(i)("Deal_Detail.Charge_package").ToString()
            row1.Cells(9).Value = vw.Rows(i)("TOTAL_PRICE").ToString()
            row1.Cells(10).Value = vw.Rows(i)("Deduct_a_percentage").ToString()
            row1.Cells(11).Value = vw.Rows(i)("PROPORTIONAL").ToString()
            row1.Cells(12).Value = vw.Rows(i)("COMMISSION_MONEY").ToString()
            row1.Cells(13).Value = vw.Rows(i)("GUIDE_NO").ToString()
            row1.Cells(14).Value = vw.Rows(i)("GUIDE_NAME").ToString()
            ' The payment cell adds the category in brackets only when one is recorded, giving
            ' "type [category]"; otherwise it shows the type alone.
            If vw.Rows(i)("Payment_category").ToString <> "" Then
                row1.Cells(15).Value = vw.Rows(i)("PAY_TYPE").ToString() & " [" & vw.Rows(i)("Payment_category").ToString() & "]"
            Else
                row1.Cells(15).Value = vw.Rows(i)("PAY_TYPE").ToString()
            End If
            row1.Cells(16).Value = vw.Rows(i)("COMMENT").ToString()
            row1.Cells(17).Value = vw.Rows(i)("OPERATOR_ID").ToString()
            ' Shows the grid's row count after each added row, so once the loop ends it reflects
            ' the whole list.
            xianshi.Text = (DataGridViewX3.Rows.Count())
            ' These totals use the same late-bound numeric addition as the summary. Only the
            ' charge package has a guard that adds zero for an empty value.
            tiche_zong.Text += vw.Rows(i)("COMMISSION_MONEY")
            shishou_1.Text += vw.Rows(i)("TOTAL_PRICE")
            suliang_1.Text += vw.Rows(i)("BUY_COUNT")
            If vw.Rows(i)("Deal_Detail.Charge_package").ToString() <> "" Then
                TextBoxX1.Text += vw.Rows(i)("Deal_Detail.Charge_package")
            Else
                TextBoxX1.Text += 0.0
            End If

        Next
        row1 = Nothing

        ' Uses the same spacer-and-totals layout as the summary, but fills only quantity, charge
        ' package, price and commission.
        DataGridViewX3.Rows.Add(2)
        row1 = DataGridViewX3.Rows.Item(i + 1)
        row1.Cells(0).Value = "合计："
        row1.Cells(7).Value = suliang_1.Text
        row1.Cells(8).Value = TextBoxX1.Text
        row1.Cells(9).Value = shishou_1.Text
        row1.Cells(12).Value = tiche_zong.Text


        For j = 0 To 16
            row1.Cells(j).Style.ForeColor = Color.Red
        Next
        vw = Nothing
        row1 = Nothing
    End Sub
    ''' <summary>
    ''' Search button. The work is done in suosuo, which is Public, so other code can run the same
    ''' reset and reload.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        Call suosuo()
    End Sub
    ''' <summary>
    ''' Zeroes the summary figure boxes, the ones without the 1 suffix, and then reloads through
    ''' LoadVwList. Assigning 0 to Text stores the string "0". The boxes that LoadVwSumList
    ''' accumulates into are not touched here.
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
        Call LoadVwList()

    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click


        ' Export runs only when gongnenquanxian grants the SUJUDAOCHU right. Otherwise a message
        ' box says the feature needs the paid edition.
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim FileName As String = ""
            ' The default file name is the prefix 会员消费统计_ followed by year, month and day, each
            ' followed by 年, 月 or 日, with month and day not zero-padded.
            Me.SaveFileDialog1.FileName = "会员消费统计_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FileName = SaveFileDialog1.FileName
                ' Exports DataGridViewX1, not the summary or detail grids that this file fills.
                DataToExecl(Me.DataGridViewX1, FileName)

            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub

End Class
