' Records per-guide commission rows for each product line in the consumption grid, and handles
' product lookup and return-goods entry for the member consumption control. danxiang walks
' DataGridViewX1 and looks up each guide in SHOPPING_GUIDE. It works out the commission from the
' guide's Consumption_Category, calling fenjieduan to put a bracket rate into the shared field
' tichebili, and adds the records to Service_Commission. The product-code key handler and
' saomatuihuo resolve a code to a product row for sale or return, while loadtuihuan and ButtonX21
' look up the member's latest purchase of the product being returned. The clear methods reset the
' return and amount fields between entries.
Imports CallaFen.CallaFen

Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' For each grid row, column 13 holds a comma-separated list of guide IDs, and each ID gets its
    ''' own Service_Commission record computed on the row's full Total_Amount. So two guides on a
    ''' line of 500 each get commission on 500. A row with no guide list gets one zero-commission
    ''' record for the guide selected in SHOPPING_GUIDE_ID1.
    ''' </summary>
    Sub danxiang()
        Dim i As Integer
        Dim guideId As String
        Dim sc As New CallaFen.CallaFen(OleConn, "Service_Commission")
        Dim sg As New CallaFen.CallaFen(OleConn, "SHOPPING_GUIDE")
        Dim mydt As New DataTable
        Dim myArray() As String
        For i = 0 To Me.DataGridViewX1.Rows.Count - 1
            Dim GgObj As New Hashtable
            guideId = ""
            Dim Myitm As String
            Myitm = DataGridViewX1(13, i).Value
            ' VB treats an empty string as equal to Nothing here, so an empty guide cell also
            ' takes the Else branch.
            If Not Myitm = Nothing Then
                myArray = Myitm.Split(",")

                For Each guideIdText As String In myArray
                    Dim GgObj1 As New Hashtable
                    guideId = guideIdText
                    ' Val turns the text into a number, so " 7" filters on GUIDE_ID=7 and
                    ' non-numeric text filters on 0. The Rows(0) reads below need this lookup to
                    ' return at least one row.
                    mydt = sg.Find("", "GUIDE_ID=" & Val(guideId), "")
                    GgObj1.Add("CHARGE_HISTORY_NO", CurrFormNo)
                    GgObj1.Add("Service_No", Service_No2.Text)
                    ' Staff_ID keeps the raw text from the list, not the Val result.
                    GgObj1.Add("Staff_ID", guideId)
                    GgObj1.Add("GUIDE_NAME", mydt.Rows(0)("GUIDE_NAME").ToString)
                    GgObj1.Add("GUIDE_NO", mydt.Rows(0)("GUIDE_NO").ToString)
                    GgObj1.Add("PRODUCT_NO", DataGridViewX1(2, i).Value)
                    GgObj1.Add("PRODUCT_NAME", DataGridViewX1(3, i).Value)
                    GgObj1.Add("GROUP_NAME", DataGridViewX1(4, i).Value)
                    GgObj1.Add("SALE_PRICE", DataGridViewX1(5, i).Value)
                    GgObj1.Add("BUY_COUNT", DataGridViewX1(6, i).Value)
                    GgObj1.Add("Total_Amount", DataGridViewX1(12, i).Value)
                    ' An empty Total_Amount cell skips every category and stores a Service_Amount
                    ' of 0.
                    If Not DataGridViewX1(12, i).Value.ToString = "" Then
                        ' Category 0 is a percentage of the total: a total of 200 with
                        ' Consumer_Commission 8 gives 16 and the label "8%".
                        If mydt.Rows(0)("Consumption_Category").ToString = "0" Then
                            If Not mydt.Rows(0)("Consumer_Commission").ToString = "" Then
                                GgObj1.Add("Service_Amount", DataGridViewX1(12, i).Value * (mydt.Rows(0)("Consumer_Commission") / 100))
                                GgObj1.Add("Commission_percentage", mydt.Rows(0)("Consumer_Commission").ToString & "%")
                            Else
                                GgObj1.Add("Service_Amount", 0)
                                GgObj1.Add("Commission_percentage", "0%")
                            End If
                        ElseIf mydt.Rows(0)("Consumption_Category").ToString = "1" Then   '定额提成
                            If Not mydt.Rows(0)("Consumer_Commission").ToString = "" Then
                                GgObj1.Add("Service_Amount", mydt.Rows(0)("Consumer_Commission"))
                                GgObj1.Add("Commission_percentage", mydt.Rows(0)("Consumer_Commission"))
                            Else
                                GgObj1.Add("Service_Amount", 0)
                                GgObj1.Add("Commission_percentage", 0)
                            End If
                        ElseIf mydt.Rows(0)("Consumption_Category").ToString = "2" Then ' 分阶段
                            ' tichebili is reset first because fenjieduan leaves it untouched when
                            ' no bracket matches, so an unmatched total earns 0 rather than a rate
                            ' left over from an earlier row or guide.
                            tichebili = 0
                            fenjieduan(DataGridViewX1(12, i).Value)
                            ' With a matched bracket rate of 10, a total of 1000 gives 100 and the
                            ' label "10%".
                            GgObj1.Add("Service_Amount", DataGridViewX1(12, i).Value * (tichebili / 100))
                            GgObj1.Add("Commission_percentage", tichebili.ToString & "%")
                        ElseIf mydt.Rows(0)("Consumption_Category").ToString = "3" Then ' 阶梯加分阶段
                            ' If either Consumer_Commission or A_fixed_amount is empty, no
                            ' Service_Amount key is added for this guide.
                            If mydt.Rows(0)("Consumer_Commission").ToString = "" Or mydt.Rows(0)("A_fixed_amount").ToString = "" Then
                            Else
                                ' The part up to A_fixed_amount earns Consumer_Commission percent.
                                ' The rest earns the bracket rate for the rest alone. For example,
                                ' a total of 1000 with A_fixed_amount 400 and Consumer_Commission
                                ' 5, and 600 in a 10% bracket, gives 400 * 0.05 + 600 * 0.10 = 80.
                                If mydt.Rows(0)("A_fixed_amount") < DataGridViewX1(12, i).Value Then
                                    ' fenjieduan receives only the part above A_fixed_amount, so
                                    ' the bracket is chosen by that remainder, not by the full
                                    ' total.
                                    fenjieduan(DataGridViewX1(12, i).Value - (mydt.Rows(0)("A_fixed_amount")))
                                    GgObj1.Add("Service_Amount", mydt.Rows(0)("A_fixed_amount") * (mydt.Rows(0)("Consumer_Commission") / 100) + tichebili / 100 * (DataGridViewX1(12, i).Value - (mydt.Rows(0)("A_fixed_amount"))))
                                    GgObj1.Add("Commission_percentage", "固定提成：" & mydt.Rows(0)("Consumer_Commission").ToString & "%")
                                Else
                                    ' A total at or below A_fixed_amount is paid entirely at
                                    ' Consumer_Commission percent. For example, 300 at 5% gives 15.
                                    GgObj1.Add("Service_Amount", DataGridViewX1(12, i).Value * (mydt.Rows(0)("Consumer_Commission") / 100))
                                    GgObj1.Add("Commission_percentage", mydt.Rows(0)("Consumer_Commission").ToString & "%")
                                End If
                                ' Reset after use so the bracket rate does not carry into the next
                                ' guide or row.
                                tichebili = 0
                            End If
                        Else
                            ' A Consumption_Category outside 0 to 3 stores Service_Amount 0 and
                            ' adds no Commission_percentage key.
                            GgObj1.Add("Service_Amount", 0)
                        End If
                    Else
                        GgObj1.Add("Service_Amount", 0)
                    End If
                    GgObj1.Add("Classification ", DataGridViewX1(1, i).Value)
                    GgObj1.Add("COMMENT", COMMENT2.Text)
                    GgObj1.Add("Service_DATETIME", Now.ToString)
                    GgObj1.Add("MEMBER_NAME", CurrMember("MEMBER_NAME"))
                    GgObj1.Add("MEMBER_ID", CurrMember("MEMBER_ID"))
                    GgObj1.Add("Commission_Type", "按单项服务提成")
                    GgObj1.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
                    ' sc.Add is called once per guide inside the loop, so a row with three guide
                    ' IDs adds three records.
                    sc.Add(GgObj1)
                    GgObj1 = Nothing
                Next
            Else
                ' The guide comes from the Tag of the selected item, so SHOPPING_GUIDE_ID1 must
                ' have a selection here. GUIDE_NAME is also read from that Tag rather than from
                ' the table.
                mydt = sg.Find("", "GUIDE_ID=" & SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_ID"), "")
                GgObj.Add("CHARGE_HISTORY_NO", CurrFormNo)
                GgObj.Add("Service_No", Service_No2.Text)
                ' An empty Staff_ID in the guide row is stored as 0.
                If mydt.Rows(0)("Staff_ID").ToString <> "" Then
                    GgObj.Add("Staff_ID", mydt.Rows(0)("Staff_ID"))
                Else
                    GgObj.Add("Staff_ID", 0)
                End If
                GgObj.Add("GUIDE_NAME", SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_NAME"))
                GgObj.Add("GUIDE_NO", mydt.Rows(0)("GUIDE_NO").ToString)
                GgObj.Add("PRODUCT_NO", DataGridViewX1(2, i).Value)
                GgObj.Add("PRODUCT_NAME", DataGridViewX1(3, i).Value)
                GgObj.Add("GROUP_NAME", DataGridViewX1(4, i).Value)
                GgObj.Add("SALE_PRICE", DataGridViewX1(5, i).Value.ToString)
                GgObj.Add("BUY_COUNT", DataGridViewX1(6, i).Value.ToString)
                ' Unlike the per-guide branch, an empty total is stored as 0 rather than as the
                ' cell value.
                If DataGridViewX1(12, i).Value.ToString <> "" Then
                    GgObj.Add("Total_Amount", DataGridViewX1(12, i).Value)
                Else
                    GgObj.Add("Total_Amount", 0)
                End If
                ' No commission is computed here, whatever the guide's category.
                GgObj.Add("Service_Amount", 0)
                GgObj.Add("Commission_percentage", "0%")
                GgObj.Add("Classification ", DataGridViewX1(1, i).Value)
                GgObj.Add("COMMENT", COMMENT2.Text)
                GgObj.Add("Service_DATETIME", Now.ToString)
                GgObj.Add("MEMBER_NAME", CurrMember("MEMBER_NAME"))
                GgObj.Add("MEMBER_ID", CurrMember("MEMBER_ID"))
                GgObj.Add("Commission_Type", "该项未设置提成")
                GgObj.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
                sc.Add(GgObj)
                GgObj = Nothing
            End If
        Next

        sc = Nothing
    End Sub

    ''' <summary>
    ''' Scans every bracket row returned by mysc and sets tichebili to the Commission_Percentage of
    ''' a row whose range holds guding. When several ranges hold it the last row read wins, and when
    ''' none does tichebili keeps its earlier value. Because the parameter is Integer, a fractional
    ''' amount is rounded to a whole number before the comparison.
    ''' </summary>
    Sub fenjieduan(ByVal guding As Integer)
        Dim msgv1 As New DataTable
        msgv1 = mysc.Find("", "", "")
        If msgv1.Rows.Count > 0 Then
            For I = 0 To msgv1.Rows.Count - 1
                ' The lower bound is exclusive and the upper one inclusive: with a bracket from
                ' 200 to 500, a value of 200 does not match but 500 does.
                If (msgv1.Rows(I)("Starting_Vlue") < guding) And (guding <= msgv1.Rows(I)("Maximum")) Then
                    tichebili = msgv1.Rows(I)("Commission_Percentage")
                End If
            Next
        End If
    End Sub

    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        ' The trimmed text is converted to a number for the comparison. A positive total opens
        ' ticheng with that total, and anything else opens myform1.
        If xiaoshuozong.Text.Trim > 0 Then
            ticheng.IntegerInput1.Value = Val(xiaoshuozong.Text.Trim)
            ticheng.ShowDialog()
        Else
            myform1.ShowDialog()
        End If

    End Sub

    Private Sub ButtonX15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX15.Click
    End Sub
    Private Sub PRODUCT_NO_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRODUCT_NO.KeyDown
        Dim MyPName As DataTable
        Dim productView As New CallaFen.CallaFen(OleConn, "View_PRODUCT_INFO")
        ' Single quotes are removed from the typed code, and the lookup matches either PRODUCT_NO
        ' or Bar_Code. It runs on every key press, but its rows are used only when Enter is
        ' pressed.
        MyPName = productView.Find("", "(PRODUCT_NO='" & PRODUCT_NO.Text.Replace("'", "") & "' or Bar_Code='" & PRODUCT_NO.Text.Replace("'", "") & "' ) and PRODUCT_Type='商品'", "")
        If e.KeyCode = Keys.Enter Then
            ' zhufuquere must be True, meaning a member has been chosen. Otherwise the code box is
            ' cleared and the flag is set to False.
            If zhufuquere Then
                If Trim(PRODUCT_NO.Text) = "" Then

                    MsgBox("   没有找到商品，请确认商品编号是否正确！   ", MsgBoxStyle.Information, "会员退货")
                    PRODUCT_NAME.Text = ""
                    ORIGINAL_PRICE.Text = 0
                    DEAR_PRICE.Text = 0
                    BUY_COUNT.Value = 1

                Else
                    ' Zero or one matching row goes straight through GetProduct. Two or more open
                    ' myForm with the typed code so the user can pick one.
                    If MyPName.Rows.Count < 2 Then
                        Dim MyProduct As DataRow = GetProduct(PRODUCT_NO.Text)

                        If MyProduct Is Nothing Then

                            MsgBox("   没有找到商品，请确认商品编号是否正确！  ", MsgBoxStyle.Information, "会员退货")
                            PRODUCT_NAME.Text = ""
                            ORIGINAL_PRICE.Text = 0
                            DEAR_PRICE.Text = 0
                            BUY_COUNT.Value = 1
                            PRODUCT_NO.Text = ""
                        Else

                            LoadProductInfo(MyProduct)
                            CurrProdact = MyProduct
                            ' When the Automatic_Buy setting is "Y", a found product is added to
                            ' the purchase at once.
                            If SysInfo("Automatic_Buy").ToString = "Y" Then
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

    Private Sub ButtonX22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX22.Click
        myFormReturnChoice.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns the member's most recent purchase row for the product ID in TextBoxX20, among rows
    ''' with an ORIGINAL_PRICE of 0 or more, or Nothing when there is none.
    ''' </summary>
    Public Function loadtuihuan() As DataRow
        Dim mydb As New CallaFen.CallaFen(OleConn, "View_Deal_Detail")
        Dim sqlstr As String = ""

        ' Single quotes in the product ID are doubled for the SQL literal. The subquery picks the
        ' latest DEAL_DATETIME under the same filter, so purchases tied at that time give several
        ' rows, and only the first is returned.
        sqlstr = "select * from View_Deal_Detail where PRODUCT_INFO_ID='" + TextBoxX20.Text.Trim.Replace("'", "''") + "'and DEAL_DETAIL.MEMBER_NO =" & CurrMember("MEMBER_ID") & " and ORIGINAL_PRICE>= 0 and DEAL_DATETIME=(select max(DEAL_DATETIME) from View_Deal_Detail where PRODUCT_INFO_ID='" & TextBoxX20.Text.Trim.Replace("'", "''") & "'and DEAL_DETAIL.MEMBER_NO =" & CurrMember("MEMBER_ID") & " and ORIGINAL_PRICE>= 0) "
        If mydb.Find(sqlstr).Rows.Count > 0 Then
            loadtuihuan = mydd.Find(sqlstr).Rows(0)
        Else
            loadtuihuan = Nothing
            Exit Function
        End If
        mydb = Nothing
    End Function
    ''' <summary>
    ''' Runs when the return-choice dialog raises ReturnChoiceEvent with the chosen product.
    ''' </summary>
    Private Sub myFormReturnChoice_ReturnChoice(ByVal Product As System.Data.DataRow) Handles myFormReturnChoice.ReturnChoiceEvent
        Dim mydt As New DataTable
        LoadReturnChoice(Product)
        TextBoxX20.Text = Product("PRODUCT_NO")
        PRODUCT_INFO.Text = Product("PRODUCT_INFO_ID")
        Try
            ' loadtuihuan is queried twice. When it returns Nothing, indexing it throws, and the
            ' Catch sets the price to SALE_PRICE times the quantity in TextBoxX17. A found row
            ' with an empty DEAR_PRICE leaves TextBoxX16 unchanged.
            If Not loadtuihuan()("DEAR_PRICE").ToString = "" Then
                TextBoxX16.Text = loadtuihuan()("DEAR_PRICE").ToString
            End If
        Catch ex As Exception
            TextBoxX16.Text = Product("SALE_PRICE") * TextBoxX17.Text
        End Try
        ' CurrProdact1 holds the product being returned, and tuihuanClear sets it back to Nothing.
        CurrProdact1 = Product

    End Sub
    ''' <summary>
    ''' Scan-entry path for returns: resolves TextBoxX20 through GetProduct and fills the return
    ''' fields, or resets them with a message when the code is empty or not found.
    ''' </summary>
    Sub saomatuihuo()

        If Trim(TextBoxX20.Text) = "" Then

            MsgBox("   没有找到商品，请确认商品编号是否正确！   ", MsgBoxStyle.Information, "会员退货")
            TextBoxX19.Text = ""
            TextBoxX18.Text = 0
            TextBoxX16.Text = 0
            IntegerInput1.Value = 1

        Else

            Dim MyProduct As DataRow = GetProduct(TextBoxX20.Text)

            If MyProduct Is Nothing Then

                MsgBox("   没有找到商品，请确认商品编号是否正确！  ", MsgBoxStyle.Information, "会员退货")
                TextBoxX19.Text = ""
                TextBoxX18.Text = 0
                TextBoxX16.Text = 0
                IntegerInput1.Value = 1
            Else

                LoadReturnChoice(MyProduct)
                CurrProdact1 = MyProduct


            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds the product in TextBoxX20 to the return list, using the same latest-purchase query as
    ''' loadtuihuan to check for a purchase record first.
    ''' </summary>
    Private Sub ButtonX21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX21.Click
        Dim mydt As New DataTable
        Dim sqlstr As String = ""
        If TextBoxX20.Text.Trim <> "" Then

            sqlstr = "select * from View_Deal_Detail where PRODUCT_INFO_ID='" + TextBoxX20.Text.Trim.Replace("'", "''") + "'and DEAL_DETAIL.MEMBER_NO =" & CurrMember("MEMBER_ID") & " and ORIGINAL_PRICE>= 0  and DEAL_DATETIME=(select max(DEAL_DATETIME) from View_Deal_Detail where PRODUCT_INFO_ID='" & TextBoxX20.Text.Trim.Replace("'", "''") & "'and DEAL_DETAIL.MEMBER_NO =" & CurrMember("MEMBER_ID") & " and ORIGINAL_PRICE>= 0) "
            mydt = mydd.Find(sqlstr)
            If mydt.Rows.Count > 0 Then
                tuihuoshop()
            Else
                ' Without a purchase record the user must confirm, and answering No leaves every
                ' field unchanged.
                If MsgBox("   本会员没有该商品消费记录！如继续则'购买价'按商品销售价格来算; 是否继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "未消费提示") = vbNo Then
                    Exit Sub
                End If


                ' The two totals are zeroed before tuihuoshop runs, then recomputed as shifu1
                ' minus tuih1 and TextBoxX3 minus thjf1. Val gives 0 for non-numeric text.
                TextBoxX15.Text = 0
                TextBoxX11.Text = 0
                tuihuoshop()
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
        mydt = Nothing
    End Sub
    ''' <summary>
    ''' Resets the return entry fields and the replacement list. tuihuanjingeClear resets the amount
    ''' totals and ListViewEx3, and tuihuoclear sets the two return totals back to "0.00".
    ''' </summary>
    Public Sub tuihuanClear()
        TextBoxX20.Text = ""
        TextBoxX19.Text = ""
        IntegerInput1.Value = 1
        TextBoxX18.Text = 0
        TextBoxX16.Text = 0
        MyProductNO = ""
        Me.Replacementshop.ListViewEx1.Items.Clear()
        CurrProdact1 = Nothing
    End Sub
    Public Sub tuihuanjingeClear()
        yingfu1.Text = 0
        shifu1.Text = 0
        youhui1.Text = 0
        TextBoxX3.Text = 0
        tichen_total.Text = 0
        TextBoxX14.Text = ""
        Me.ListViewEx3.Items.Clear()

    End Sub
    Public Sub tuihuoclear()
        TextBoxX15.Text = "0.00"
        TextBoxX11.Text = "0.00"
        Me.Replacementshop.ListViewEx1.Items.Clear()

    End Sub
    ''' <summary>
    ''' Uses the same code-or-barcode lookup as the key handler, limited to the same product type,
    ''' and returns the first match or Nothing. Single quotes are removed here, while loadtuihuan
    ''' doubles them.
    ''' </summary>
    Public Function huoqushop(ByVal ProudctNo As String) As DataRow
        Dim MyProduct As DataTable
        Dim productView As New CallaFen.CallaFen(OleConn, "View_PRODUCT_INFO")
        MyProduct = productView.Find("", "(PRODUCT_NO='" & ProudctNo.Replace("'", "") & "' or Bar_Code='" & ProudctNo.Replace("'", "") & "' ) and PRODUCT_Type='商品'", "")
        If MyProduct.Rows.Count > 0 Then
            huoqushop = MyProduct.Rows(0)
        Else
            huoqushop = Nothing
        End If
        productView = Nothing

    End Function
End Class
