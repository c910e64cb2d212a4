' Turns the sale grid into per-guide commission records and handles product entry and the member
' return flow on this form. danxiang walks every grid row and looks up each assigned guide in
' SHOPPING_GUIDE. It prices the commission by that guide's Consumption_Category, calling
' fenjieduan for band rates, which come back through the shared tichebili field, then passes one
' record per guide to the Service_Commission wrapper. Product entry by code or bar code queries
' View_PRODUCT_INFO and either loads one match or opens a picker form when several match. Return
' handling looks for the member's latest purchase in View_Deal_Detail to set the refund price,
' falls back to the product's sale price, and keeps the chosen return item in CurrProdact1 between
' steps.
Imports CallaFen
Imports LORRIDEX.MK
Partial Public Class Consume1
    Inherits Form

    ''' <summary>
    ''' Builds commission records for every row of DataGridViewX1. Column 13 holds a comma-separated
    ''' list of guide IDs, and each ID gets its own record priced on the full line total in column
    ''' 12, so a row with two guides produces two records. A row with an empty column 13 instead
    ''' gets one zero-commission record for the guide selected in SHOPPING_GUIDE_ID1.
    ''' </summary>
    Sub danxiang()
        Dim guideRows As DataTable
        Dim i As Integer
        ' This local shadows the class-level ticheng dialog that ButtonX14_Click opens.
        Dim ticheng As New CallaFen.CallaFen(OleConn, "Service_Commission")
        Dim guides As New CallaFen.CallaFen(OleConn, "SHOPPING_GUIDE")
        Dim guideId As String
        Dim param As Hashtable
        guideRows = New DataTable
        For i = 0 To DataGridViewX1.Rows.Count - 1
            param = New Hashtable
            guideId = ""
            Dim shuju As String = DataGridViewX1.Item(13, i).Value
            ' Comparing a String with Nothing treats Nothing as an empty string, so an empty cell
            ' also takes the no-guide branch.
            If shuju <> Nothing Then
                Dim Staff_IDs() As String = shuju.Split(",")
                Dim Staff_ID As String
                For Each Staff_ID In Staff_IDs
                    Dim param1 As Hashtable
                    param1 = New Hashtable
                    guideId = Staff_ID
                    ' Val reads the leading number and ignores blanks, so a list such as "3, 7"
                    ' looks up GUIDE_ID=3 and then GUIDE_ID=7; non-numeric text becomes 0.
                    guideRows = guides.Find("", "GUIDE_ID=" & Val(guideId), "")
                    param1.Add("CHARGE_HISTORY_NO", CurrFormNo)
                    param1.Add("Service_No", Service_No2.Text)
                    param1.Add("Staff_ID", guideId)
                    param1.Add("GUIDE_NAME", guideRows.Rows(0).Item("GUIDE_NAME").ToString)
                    param1.Add("GUIDE_NO", guideRows.Rows(0).Item("GUIDE_NO").ToString)
                    param1.Add("PRODUCT_NO", DataGridViewX1.Item(2, i).Value)
                    param1.Add("PRODUCT_NAME", DataGridViewX1.Item(3, i).Value)
                    param1.Add("GROUP_NAME", DataGridViewX1.Item(4, i).Value)
                    param1.Add("SALE_PRICE", DataGridViewX1.Item(5, i).Value)
                    param1.Add("BUY_COUNT", DataGridViewX1.Item(6, i).Value)
                    param1.Add("Total_Amount", DataGridViewX1.Item(12, i).Value)
                    ' An empty line total skips the pricing rules and records a Service_Amount of
                    ' 0.
                    If DataGridViewX1.Item(12, i).Value.ToString <> "" Then
                        ' Consumption_Category picks the rule: 0 is a percentage of the line
                        ' total, 1 is a fixed amount, 2 is a band rate from fenjieduan, and 3 is
                        ' the percentage up to A_fixed_amount plus a band rate on the excess. Any
                        ' other value records 0.
                        If guideRows.Rows(0).Item("Consumption_Category").ToString = "0" Then
                            '按实际消费提成
                            If guideRows.Rows(0).Item("Consumer_Commission").ToString <> "" Then
                                ' Example: a total of 200 with Consumer_Commission 5 gives 200 *
                                ' 0.05 = 10, labelled "5%".
                                param1.Add("Service_Amount", DataGridViewX1.Item(12, i).Value * (guideRows.Rows(0).Item("Consumer_Commission") / 100))
                                param1.Add("Commission_percentage", guideRows.Rows(0).Item("Consumer_Commission").ToString & "%")
                            Else
                                param1.Add("Service_Amount", 0)
                                param1.Add("Commission_percentage", "0%")
                            End If

                        ElseIf guideRows.Rows(0).Item("Consumption_Category").ToString = "1" Then
                            '固定提成
                            If guideRows.Rows(0).Item("Consumer_Commission").ToString <> "" Then
                                ' The amount is Consumer_Commission itself whatever the line
                                ' total, and Commission_percentage stores that raw amount with no
                                ' percent sign.
                                param1.Add("Service_Amount", guideRows.Rows(0).Item("Consumer_Commission"))
                                param1.Add("Commission_percentage", guideRows.Rows(0).Item("Consumer_Commission"))
                            Else
                                param1.Add("Service_Amount", 0)
                                param1.Add("Commission_percentage", 0)
                            End If

                        ElseIf guideRows.Rows(0).Item("Consumption_Category").ToString = "2" Then
                            '分阶段提成
                            tichebili = 0
                            ' tichebili is cleared just before this call, so a total that fits no
                            ' band earns 0. fenjieduan takes its argument as Integer, so 100.5 is
                            ' matched as 100, while the amount below still multiplies the
                            ' unconverted total. A total of 250 in a band rated 4 gives 10,
                            ' labelled "4%".
                            fenjieduan(DataGridViewX1.Item(12, i).Value)
                            param1.Add("Service_Amount", DataGridViewX1.Item(12, i).Value * (tichebili / 100))
                            param1.Add("Commission_percentage", tichebili.ToString & "%")
                        ElseIf guideRows.Rows(0).Item("Consumption_Category").ToString = "3" Then
                            '固定和分阶段提成
                            If guideRows.Rows(0).Item("Consumer_Commission").ToString <> "" And guideRows.Rows(0).Item("A_fixed_amount").ToString <> "" Then
                                ' Only the part above A_fixed_amount goes to the band lookup. A
                                ' total at or below A_fixed_amount is paid entirely at the
                                ' Consumer_Commission percentage: with a fixed amount of 100, a
                                ' rate of 10 and a total of 80, the result is 8.
                                If guideRows.Rows(0).Item("A_fixed_amount") < (DataGridViewX1.Item(12, i).Value) Then
                                    fenjieduan(DataGridViewX1.Item(12, i).Value - guideRows.Rows(0).Item("A_fixed_amount"))
                                    ' Mixed rule: the part up to A_fixed_amount earns the
                                    ' Consumer_Commission percentage, and only the excess is priced
                                    ' by the band table. With A_fixed_amount 100,
                                    ' Consumer_Commission 10, a line total of 300 and
                                    ' a band rate of 5 for the 200 excess, this gives 100*0.10 +
                                    ' 0.05*200 = 20.
                                    param1.Add("Service_Amount", (guideRows.Rows(0).Item("A_fixed_amount") * (guideRows.Rows(0).Item("Consumer_Commission") / 100)) + ((tichebili / 100) * ((DataGridViewX1.Item(12, i).Value - guideRows.Rows(0).Item("A_fixed_amount")))))
                                    ' The label carries only the percentage for the fixed part;
                                    ' the band rate used on the excess is not stored in the
                                    ' record.
                                    param1.Add("Commission_percentage", "固定提成：" & guideRows.Rows(0).Item("Consumer_Commission").ToString & "%")
                                Else
                                    param1.Add("Service_Amount", (DataGridViewX1.Item(12, i).Value * (guideRows.Rows(0).Item("Consumer_Commission") / 100)))
                                    param1.Add("Commission_percentage", guideRows.Rows(0).Item("Consumer_Commission").ToString & "%")
                                End If
                                ' Clears the band rate that fenjieduan left in the shared field
                                ' once this record has used it.
                                tichebili = 0
                            End If
                        Else
                            param1.Add("Service_Amount", 0)
                        End If
                    Else
                        param1.Add("Service_Amount", 0)
                    End If
                    param1.Add("Classification ", DataGridViewX1.Item(1, i).Value)
                    param1.Add("COMMENT", COMMENT2.Text)
                    ' Now.ToString formats the time with the current culture, so the stored text
                    ' depends on the machine's regional settings.
                    param1.Add("Service_DATETIME", Now.ToString)
                    param1.Add("MEMBER_NAME", CurrMember.Item("MEMBER_NAME"))
                    param1.Add("MEMBER_ID", CurrMember.Item("MEMBER_ID"))
                    param1.Add("Commission_Type", "按单项服务提成")
                    param1.Add("OPERATOR_ID", caozuoyuan1)
                    ' One Add per guide ID; param1 is rebuilt from scratch for the next ID.
                    ticheng.Add(param1)
                    param1 = Nothing
                Next
            Else
                ' With no guide list on the row, the guide comes from the tag of the
                ' SHOPPING_GUIDE_ID1 selection, and the record carries a Service_Amount of 0, "0%"
                ' and the "该项未设置提成" type.
                guideRows = guides.Find("", "GUIDE_ID=" & SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_ID"), "")
                param.Add("CHARGE_HISTORY_NO", CurrFormNo)
                param.Add("Service_No", Service_No2.Text)
                ' A blank Staff_ID on the guide row is stored as 0.
                If guideRows.Rows(0).Item("Staff_ID").ToString <> "" Then
                    param.Add("Staff_ID", guideRows.Rows(0).Item("Staff_ID"))
                Else
                    param.Add("Staff_ID", 0)
                End If
                param.Add("GUIDE_NAME", SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_NAME"))
                param.Add("GUIDE_NO", guideRows.Rows(0).Item("GUIDE_NO").ToString)
                param.Add("PRODUCT_NO", DataGridViewX1.Item(2, i).Value)
                param.Add("PRODUCT_NAME", DataGridViewX1.Item(3, i).Value)
                param.Add("GROUP_NAME", DataGridViewX1.Item(4, i).Value)
                param.Add("SALE_PRICE", DataGridViewX1.Item(5, i).Value.ToString)
                param.Add("BUY_COUNT", DataGridViewX1.Item(6, i).Value.ToString)
                ' An empty line total is stored as 0 here, whereas the guide branch passes the raw
                ' cell value.
                If DataGridViewX1.Item(12, i).Value.ToString <> "" Then
                    param.Add("Total_Amount", DataGridViewX1.Item(12, i).Value)
                Else
                    param.Add("Total_Amount", 0)
                End If
                param.Add("Service_Amount", 0)
                param.Add("Commission_percentage", "0%")
                param.Add("Classification ", DataGridViewX1.Item(1, i).Value)
                param.Add("COMMENT", COMMENT2.Text)
                param.Add("Service_DATETIME", Now.ToString)
                param.Add("MEMBER_NAME", CurrMember.Item("MEMBER_NAME"))
                param.Add("MEMBER_ID", CurrMember.Item("MEMBER_ID"))
                param.Add("Commission_Type", "该项未设置提成")
                param.Add("OPERATOR_ID", caozuoyuan1)
                ticheng.Add(param)
                param = Nothing
            End If
        Next
        ticheng = Nothing
    End Sub


    '分阶段提成
    Sub fenjieduan(ByVal guding As Integer)
        Dim td As New DataTable
        td = mysc.Find("", "", "")
        If td.Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To td.Rows.Count - 1
                If (td.Rows(i).Item("Starting_Vlue") < guding) And (guding <= td.Rows(i).Item("Maximum")) Then
                    tichebili = td.Rows(i).Item("Commission_Percentage")
                End If
            Next
        End If
    End Sub

    Private Sub ButtonX14_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX14.Click
        ' The trimmed text is compared with 0 as a number. A positive total opens the class-level
        ' ticheng dialog preset with Val of that text; otherwise myform1 opens.
        If xiaoshuozong.Text.Trim > 0 Then
            ticheng.IntegerInput1.Value = Val(xiaoshuozong.Text.Trim)
            ticheng.ShowDialog()
        Else
            myform1.ShowDialog()
        End If
    End Sub

    Private Sub ButtonX15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX15.Click
    End Sub

    Private Sub PRODUCT_NO_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles PRODUCT_NO.KeyDown
        Dim pdt As DataTable
        Dim myPDT1 As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "View_PRODUCT_INFO")
        ' This lookup runs before the Enter check, on every key press. Single quotes are removed
        ' from the input, and only rows whose PRODUCT_Type is '商品' match by PRODUCT_NO or
        ' Bar_Code.
        pdt = myPDT1.Find("", "(PRODUCT_NO='" & PRODUCT_NO.Text.Replace("'", "") & "' or Bar_Code='" & PRODUCT_NO.Text.Replace("'", "") & "' ) and PRODUCT_Type='商品'", "")
        Dim pdr As DataRow
        If e.KeyCode = Keys.Enter Then
            ' zhufuquere must be True before a product can be entered; the else branch asks the
            ' user to confirm that a member was chosen.
            If zhufuquere = True Then

                If Trim(PRODUCT_NO.Text) = "" Then
                    MsgBox("   没有找到商品，请确认商品编号是否正确！   ", MsgBoxStyle.Information, "会员退货")
                    PRODUCT_NAME.Text = ""
                    ORIGINAL_PRICE.Text = 0
                    DEAR_PRICE.Text = 0
                    BUY_COUNT.Value = 1

                Else
                    ' Zero or one match is resolved through GetProduct. Two or more matches open
                    ' myForm, prefilled with the typed text, so the user can pick one.
                    If pdt.Rows.Count < 2 Then

                        pdr = GetProduct(PRODUCT_NO.Text)
                        If pdr Is Nothing Then
                            MsgBox("   没有找到商品，请确认商品编号是否正确！  ", MsgBoxStyle.Information, "会员退货")
                            PRODUCT_NAME.Text = ""
                            ORIGINAL_PRICE.Text = 0
                            DEAR_PRICE.Text = 0
                            BUY_COUNT.Value = 1
                            PRODUCT_NO.Text = ""

                        Else
                            LoadProductInfo(pdr)
                            CurrProdact = pdr
                            ' When the Automatic_Buy setting is "Y", goumaishoping is called
                            ' straight after the product loads, with no separate add step.
                            If SysInfo.Item("Automatic_Buy").ToString = "Y" Then
                                goumaishoping()

                            End If

                        End If

                    Else
                        myForm.PRODUCT_NO.Text = PRODUCT_NO.Text
                        myForm.ShowDialog()
                    End If

                End If
            Else
                MsgBox("   请确认会员是否选择！  ", MsgBoxStyle.Information, "会员提示")
                PRODUCT_NO.Text = ""
                PRODUCT_NO.Focus()
                zhufuquere = False
            End If
        End If
    End Sub

    Private Sub ButtonX22_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX22.Click
        ' The picked product comes back through ReturnChoiceEvent, which
        ' myFormReturnChoice_ReturnChoice handles.
        myFormReturnChoice.ShowDialog()
    End Sub


    ''' <summary>
    ''' Returns the member's most recent View_Deal_Detail row for the PRODUCT_INFO_ID in TextBoxX20
    ''' with ORIGINAL_PRICE &gt;= 0, or Nothing if there is none. Single quotes are doubled here,
    ''' while the product lookups remove them.
    ''' </summary>
    Function loadtuihuan() As DataRow
        Dim row As DataRow
        Dim mytuan As New CallaFen.CallaFen(OleConn, "View_Deal_Detail")
        Dim sql As String = ""
        sql = "select * from View_Deal_Detail where PRODUCT_INFO_ID='" & TextBoxX20.Text.Trim.Replace("'", "''") & "'" _
        & "and DEAL_DETAIL.MEMBER_NO =" & CurrMember.Item("MEMBER_ID") _
        & " and ORIGINAL_PRICE>= 0 and DEAL_DATETIME=(select max(DEAL_DATETIME) from View_Deal_Detail" _
        & " where PRODUCT_INFO_ID='" & TextBoxX20.Text.Trim.Replace("'", "''") & "'" _
        & "and DEAL_DETAIL.MEMBER_NO =" & CurrMember.Item("MEMBER_ID") & " and ORIGINAL_PRICE>= 0) "
        ' The row count comes from mytuan, but the returned row comes from a second run of the
        ' same query through mydd.
        If mytuan.Find(sql).Rows.Count > 0 Then
            row = mydd.Find(sql).Rows(0)
        Else
            row = Nothing
            Return row
        End If
        mytuan = Nothing
        Return row

    End Function


    Private Sub myFormReturnChoice_ReturnChoice(ByVal Product As System.Data.DataRow) Handles myFormReturnChoice.ReturnChoiceEvent
        Dim Datapro As DataTable = New DataTable
        LoadReturnChoice(Product)
        ' TextBoxX20 must be set before loadtuihuan runs, because that function builds its query
        ' from this text box.
        TextBoxX20.Text = Product("PRODUCT_NO")
        PRODUCT_INFO.Text = Product("PRODUCT_INFO_ID")
        ' loadtuihuan runs twice here. When it returns Nothing, indexing the result throws, and
        ' the Catch prices the return from the product instead: a SALE_PRICE of 30 with TextBoxX17
        ' at "2" gives 60. An empty DEAR_PRICE leaves TextBoxX16 unchanged.
        Try
            If Not Me.loadtuihuan()("DEAR_PRICE").ToString = "" Then
                TextBoxX16.Text = Me.loadtuihuan()("DEAR_PRICE").ToString
            End If

        Catch ex As Exception
            TextBoxX16.Text = Product("SALE_PRICE") * TextBoxX17.Text
        End Try
        CurrProdact1 = Product
    End Sub

    ''' <summary>
    ''' Resolves the code typed into TextBoxX20 through GetProduct, then either loads it as the
    ''' return item or resets the return fields.
    ''' </summary>
    Sub saomatuihuo()
        If Trim(TextBoxX20.Text) = "" Then
            MsgBox("   没有找到商品，请确认商品编号是否正确！   ", MsgBoxStyle.Information, "会员退货")
            TextBoxX19.Text = ""
            TextBoxX18.Text = 0
            TextBoxX16.Text = 0
            IntegerInput1.Value = 1
        Else
            Dim pdr As DataRow
            pdr = GetProduct(TextBoxX20.Text)
            If pdr Is Nothing Then
                MsgBox("   没有找到商品，请确认商品编号是否正确！  ", MsgBoxStyle.Information, "会员退货")
                TextBoxX19.Text = ""
                TextBoxX18.Text = 0
                TextBoxX16.Text = 0
                IntegerInput1.Value = 1
            Else
                LoadReturnChoice(pdr)
                CurrProdact1 = pdr
            End If

        End If
    End Sub
    Private Sub ButtonX21_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX21.Click
        Dim Datapro As DataTable
        Datapro = New DataTable
        Dim sql As String = ""
        If TextBoxX20.Text.Trim <> "" Then
            ' Runs the same latest-purchase query as loadtuihuan, through mydd.
            sql = "select * from View_Deal_Detail where PRODUCT_INFO_ID='" & TextBoxX20.Text.Trim.Replace("'", "''") & "'" _
            & "and DEAL_DETAIL.MEMBER_NO =" & CurrMember.Item("MEMBER_ID") _
            & " and ORIGINAL_PRICE>= 0  and DEAL_DATETIME=(select max(DEAL_DATETIME) from View_Deal_Detail" _
            & " where PRODUCT_INFO_ID='" & TextBoxX20.Text.Trim.Replace("'", "''") & "'" _
            & "and DEAL_DETAIL.MEMBER_NO =" & CurrMember.Item("MEMBER_ID") & " and ORIGINAL_PRICE>= 0) "
            Datapro = mydd.Find(sql)
            If Datapro.Rows.Count > 0 Then

                ' With a purchase history, the item goes straight to tuihuoshop.
                tuihuoshop()
            Else
                ' Without a history, the user must confirm; answering No leaves everything as it
                ' was.
                If MsgBox("   本会员没有该商品消费记录！如继续则'购买价'按商品销售价格来算; 是否继续？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "未消费提示") = MsgBoxResult.No Then
                    Exit Sub
                End If
                TextBoxX15.Text = 0
                TextBoxX11.Text = 0
                tuihuoshop()
                ' Only this no-history path zeroes the totals before tuihuoshop, then recomputes
                ' them and enables the return buttons. For example, shifu1 500 with tuih1 120
                ' gives 380.
                TextBoxX15.Text = Val(shifu1.Text) - Val(tuih1)
                TextBoxX11.Text = Val(TextBoxX3.Text) - Val(thjf1)
                Choose_returned.Enabled = True
                Returned_Enter.Enabled = True
                Delete_Enter.Enabled = True
                Choose_returned.Enabled = True
            End If
        Else
            MsgBox("   请选中商品后，再加入购买列表！ ", MsgBoxStyle.Information, "会员退货")
        End If

        Datapro = Nothing
    End Sub

    ''' <summary>
    ''' Resets the return-item entry fields, MyProductNO and CurrProdact1, and empties the
    ''' Replacementshop list.
    ''' </summary>
    Sub tuihuanClear()
        TextBoxX20.Text = ""
        TextBoxX19.Text = ""
        IntegerInput1.Value = 1
        TextBoxX18.Text = 0
        TextBoxX16.Text = 0
        MyProductNO = ""
        Replacementshop.ListViewEx1.Items.Clear()
        CurrProdact1 = Nothing

    End Sub

    ''' <summary>
    ''' Resets the amount fields and ListViewEx3 and leaves the item entry alone.
    ''' </summary>
    Sub tuihuanjingeClear()
        yingfu1.Text = 0
        shifu1.Text = 0
        youhui1.Text = 0
        TextBoxX3.Text = 0
        tichen_total.Text = 0
        TextBoxX14.Text = ""
        ListViewEx3.Items.Clear()
    End Sub

    ''' <summary>
    ''' Resets only the two return totals, as "0.00" text, and the Replacementshop list.
    ''' </summary>
    Sub tuihuoclear()
        TextBoxX15.Text = "0.00"
        TextBoxX11.Text = "0.00"
        Replacementshop.ListViewEx1.Items.Clear()

    End Sub
    ''' <summary>
    ''' Uses the same View_PRODUCT_INFO match as PRODUCT_NO_KeyDown and returns the first row or
    ''' Nothing. When several products share the code or bar code, the query's row order decides
    ''' which one comes back.
    ''' </summary>
    Function huoqushop(ByVal ProudctNo As String) As DataRow
        Dim row As DataRow
        Dim myProduct As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "View_PRODUCT_INFO")
        Dim product As DataTable
        product = myProduct.Find("", "(PRODUCT_NO='" & ProudctNo.Replace("'", "") & "' or Bar_Code='" & ProudctNo.Replace("'", "") & "' ) and PRODUCT_Type='商品'", "")
        If product.Rows.Count > 0 Then
            row = product.Rows(0)
        Else
            row = Nothing
        End If
        myProduct = Nothing

        Return row

    End Function
End Class
