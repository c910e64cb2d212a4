' Handles a member's product return on the consumption form. The return-payment dialog raises an
' event carrying the refund figures and the password. The code checks the password, shows a
' summary for confirmation and, if the user confirms, saves the member's new totals, the deal, one
' return row per item and negative deal-detail rows. Each per-item saver reads columns from
' ListViewEx3, fills a Hashtable, adds it to a shared collection (mybb or mygg) and passes it to
' AddSQL, with the member's branch office for cross-store members. Afterwards it may open the cash
' drawer, print, send an SMS and refresh the search list.
Imports CallaFen
Imports System.Web.Mail
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Threading
Imports System.Drawing.Printing

Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Four arguments are copied into form-level fields before any check, so those fields hold the
    ''' dialog's values even when the password check below ends the method.
    ''' </summary>
    Private Sub tuihuozhifu_tuihuozhifu(ByVal Congzhi_CARD_BALANCE As Double, ByVal Checkxuanze As Boolean, ByVal SHITUI_MONEY As Double, ByVal SHITUIXIANJIN_CASH As Double, ByVal TUIHUOZhaoLing As Double, ByVal XIAOFEIConsumePWD As String, ByVal CheckPrint1 As Boolean) Handles tuihuozhifu.l
        SHITUIXIANJIN_CASH1 = SHITUIXIANJIN_CASH
        TUIHUOZhaoLing1 = TUIHUOZhaoLing
        checkchongzhi = Checkxuanze
        congzhi_1 = Congzhi_CARD_BALANCE
        ' The password is compared as a plain string. A mismatch returns before anything is saved.
        If CurrMember("MEMBER_PASSWORD") <> XIAOFEIConsumePWD Then
            MsgBox("    密码错误，请重新输入！   ", MsgBoxStyle.Information, "会员退货")
            Exit Sub
        End If
        ' A negative TUIHUOZhaoLing means less cash is being handed back than is owed. The user
        ' may still go on.
        If TUIHUOZhaoLing < 0 Then
            If MsgBox("   [实退现金]小于[应退金额]！是否继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员退货") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Dim msg As String = ""

        Dim smsText As String = ""

        msg += "服务单号：" & Service_No1.Text & vbCrLf
        msg += "-----------------------------" & vbCrLf
        msg += "应退金额：" & SHITUI_MONEY & "元 " & vbCrLf

        If Checkxuanze Then
            msg += "充值卡内金额：" & Congzhi_CARD_BALANCE & "元  " & vbCrLf
        Else
            msg += "充值卡内金额：0 元  " & vbCrLf
        End If

        msg += "实退现金：" & SHITUIXIANJIN_CASH & "元  " & vbCrLf
        msg += "应退：" & yingfu1.Text & "元  实退：" & shifu1.Text & "元" & vbCrLf
        msg += "找回：" & TUIHUOZhaoLing & "元  优惠：" & youhui1.Text & "元" & vbCrLf
        msg += "扣减积分：" & TextBoxX3.Text & vbCrLf
        msg += "卡内余额：" & Math.Round(CurrMember("BALANCE"), 2) & "元  " & vbCrLf
        ' smsText keeps only the summary lines. tuihuomsg puts the item list in front of the
        ' summary. Neither one includes the confirmation prompt added next.
        smsText = msg
        Me.tuihuomsg = CreatePrnList1(ListViewEx3) & msg
        msg += "请确认以上退货信息，确定要退货请点[是]，放弃退货请点[否]" & vbCrLf
        If MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员退货") = MsgBoxResult.Yes Then
            ' When the points in TextBoxX3 fit within BONUS, the new bonus is the difference;
            ' otherwise it is saved as 0. For example, 30 points minus 50 saves 0, not -20. With
            ' Checkxuanze set, the card amount is added to BALANCE: 100 plus 20 saves 120.
            If CurrMember("BONUS") - TextBoxX3.Text >= 0 Then
                ' A blank Owe_Money is passed as 0 instead of converted, because CDbl on an empty
                ' string throws.
                If CurrMember("Owe_Money").ToString <> "" Then
                    If Checkxuanze Then
                        SaveTotal(CurrMember("BALANCE") + Congzhi_CARD_BALANCE, CurrMember("BONUS") - TextBoxX3.Text, _
                                  CInt(CurrMember("LEAVING_DEAL_TIMES")), CDbl(CurrMember("Owe_Money")))
                    Else
                        SaveTotal(CDbl(CurrMember("BALANCE")), CurrMember("BONUS") - TextBoxX3.Text, _
                                  CInt(CurrMember("LEAVING_DEAL_TIMES")), CDbl(CurrMember("Owe_Money")))
                    End If
                ElseIf Checkxuanze Then
                    SaveTotal(CurrMember("BALANCE") + Congzhi_CARD_BALANCE, CurrMember("BONUS") - TextBoxX3.Text, CInt(CurrMember("LEAVING_DEAL_TIMES")), 0)
                Else
                    SaveTotal(CDbl(CurrMember("BALANCE")), CurrMember("BONUS") - TextBoxX3.Text, CInt(CurrMember("LEAVING_DEAL_TIMES")), 0)
                End If

            Else
                If CurrMember("Owe_Money").ToString <> "" Then
                    If Checkxuanze Then
                        SaveTotal(CurrMember("BALANCE") + Congzhi_CARD_BALANCE, 0, CInt(CurrMember("LEAVING_DEAL_TIMES")), CDbl(CurrMember("Owe_Money")))
                    Else
                        SaveTotal(CDbl(CurrMember("BALANCE")), 0, CInt(CurrMember("LEAVING_DEAL_TIMES")), CDbl(CurrMember("Owe_Money")))
                    End If
                Else
                    If Checkxuanze Then
                        SaveTotal(CurrMember("BALANCE") + Congzhi_CARD_BALANCE, 0, CInt(CurrMember("LEAVING_DEAL_TIMES")), 0)
                    Else
                        SaveTotal(CDbl(CurrMember("BALANCE")), 0, CInt(CurrMember("LEAVING_DEAL_TIMES")), 0)
                    End If
                End If
            End If

            ' The saves run in this order once totals are written. Savechongzhi receives the card
            ' amount whether or not Checkxuanze is set.
            SaveDeal1()
            SaveProductItems1()
            biaojituihuo()
            Savechongzhi(Congzhi_CARD_BALANCE)
            If (SysInfo("Openthebox") = "Y" Or SysInfo("Openthebox") = "N") And (Not SysInfo("Openthebox").ToString = "") Then OpenMoneyBox()
            If CheckPrint1 = True Then
                ' A print failure is only reported. The return has already been saved by this
                ' point, so nothing is undone.
                Try
                    PrintDocument2.Print()
                Catch ex As Exception
                    MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "新建会员")
                End Try
            End If
            ' An SMS goes out only when the send flag is "Y" and the mobile number has exactly 11
            ' characters.
            If loadSysInfo()("IS_SEND_DEAL_SMS") = "Y" AndAlso Not CurrMember("MOBILE_NO").ToString = "" And CurrMember("MOBILE_NO").ToString.Length = 11 Then

                smsText = (CurrMember("MEMBER_NAME").ToString & "：您好！您的") & smsText & loadSysInfo()("SMS_SEND_NAME").ToString

                ' Platform "1" or a blank setting sends through Cmsm on a new thread so the form
                ' is not blocked. Platform "2" sends on this thread through bayouduanxing. Any
                ' other value sends nothing.
                If loadSysInfo()("SMS_Platform").ToString = "1" Or loadSysInfo()("SMS_Platform").ToString = "" Then
                    Dim mysms As Cmsm = New Cmsm(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, CurrMember("MOBILE_NO").ToString, smsText, "退货提示短信", Me.caozuoyuan1)
                    Dim mythread As Thread = New System.Threading.Thread(AddressOf mysms.Send)
                    mythread.Start()
                ElseIf loadSysInfo()("SMS_Platform").ToString = "2" Then
                    Dim mysms As bayouduanxing = New bayouduanxing
                    mysms.duanxinglr(CurrMember("MOBILE_NO").ToString, smsText, "退换货提示短信", Me.caozuoyuan1)
                    mysms.bayoudx(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, smsText, CurrMember("MOBILE_NO").ToString, "N")
                End If
            End If

            ' The dialog is closed and the search list reloaded only after the user dismisses the
            ' success message.
            MsgBox("会员[" & CurrMember("MEMBER_NO") & "]退货成功！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员退换货")
            Me.tuihuozhifu.Close()
            Consume_Search5.Rselect()
        End If
    End Sub
    ''' <summary>
    ''' Writes the deal history through savedeal2 first, then one DEAL_DETAIL row for each item in
    ''' ListViewEx3. These rows carry CurrFormNo2 as their DEAL_HISTORY_ID.
    ''' </summary>
    Sub biaojituihuo()
        Dim li As ListViewItem = New ListViewItem
        Dim dh As Hashtable = New Hashtable
        savedeal2()
        For Each li In ListViewEx3.Items
            SaveProductItemD(li)
        Next
        dh = Nothing
    End Sub


    ''' <summary>
    ''' Builds the item lines of the summary from column 1 (name), column 5 (quantity) and column 6
    ''' (total), followed by the sum and its NumToString form.
    ''' </summary>
    Function CreatePrnList1(ByVal lv As ListView) As String
        Dim str As String = ""
        Dim li As ListViewItem
        Dim alltotal As Double
        For Each li In lv.Items
            ' The length includes the two vbCrLf characters, so any name of 8 or more characters
            ' gets its own line, with the amounts indented below it. For example, an 8-character
            ' name gives 2 + 8 = 10 and wraps.
            If Len(vbCrLf & li.SubItems(1).Text) >= 10 Then
                str = str & vbCrLf & li.SubItems(1).Text & vbCrLf & "                " & li.SubItems(5).Text & "    " & li.SubItems(6).Text & "元"
            Else
                str = str & vbCrLf & li.SubItems(1).Text & "    " & li.SubItems(5).Text & "    " & li.SubItems(6).Text & "元"
            End If

            ' Column 6 text is converted to a number implicitly, so a non-numeric total throws
            ' here.
            alltotal = alltotal + li.SubItems(6).Text
        Next
        str += vbCrLf
        str += vbCrLf & "合计：" & alltotal & " 元"
        str += vbCrLf & "大写：" & NumToString(alltotal) & vbCrLf
        Return str
    End Function

    Public Sub SaveProductItems1()
        Dim lv As ListViewItem = New ListViewItem
        For Each lv In ListViewEx3.Items
            SaveProductItem1(lv)
        Next
    End Sub
    ''' <summary>
    ''' Unlike SaveProductItems1, this walks the items in Replacementshop.ListViewEx1 and calls
    ''' tuihuo1 before SaveProductItemT for each one.
    ''' </summary>
    Public Sub SaveProductItems2()
        Dim lv As ListViewItem = New ListViewItem
        For Each lv In Replacementshop.ListViewEx1.Items
            tuihuo1(lv)
            SaveProductItemT(lv)
        Next
    End Sub
    ''' <summary>
    ''' Saves one Return_Of_Goods row under CurrFormNo, updates stock for the item and keeps the row
    ''' in mybb.
    ''' </summary>
    Public Sub SaveProductItem1(ByVal lv As ListViewItem)
        Dim h As Hashtable = New Hashtable()
        h.Add("Returns_Order_ID", CurrFormNo)
        ' The guide's ID and name are read from the Tag of the selected combo item, and only when
        ' the combo has items.
        If ComboBoxEx2.Items.Count > 0 Then
            h.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID"))
            h.Add("SHOPPING_GUIDE_NAME", ComboBoxEx2.SelectedItem.tag("GUIDE_NAME"))
        End If
        h.Add("Returns_number", lv.SubItems(0).Text)
        h.Add("Returns_name", lv.SubItems(1).Text)
        h.Add("Returns_shop_Classification", lv.SubItems(2).Text)
        h.Add("Returns_the_price", lv.SubItems(3).Text)
        h.Add("Returns_Nett", lv.SubItems(4).Text)
        h.Add("Returns_Quantity", lv.SubItems(5).Text)
        h.Add("Returns_Total", lv.SubItems(6).Text)
        h.Add("OPERATOR_ID", caozuoyuan1)
        h.Add("Returns_time", Now.ToString)
        h.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        h.Add("MEMBER_NAME", CurrMember("MEMBER_NAME"))
        h.Add("PRODUCT_Type", "商品")
        h.Add("Ticket_No", TextBoxX9.Text)
        If SysInfo("BONUS_RATIO").ToString <> "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then
            ' Column 4 times column 5 over the ratio. CInt rounds half to even, so 25 / 10 = 2.5
            ' gives 2 points. A zero ratio is skipped to avoid dividing by zero.
            h.Add("Returns_Integral", CInt(lv.SubItems(4).Text * lv.SubItems(5).Text / SysInfo("BONUS_RATIO")))
        Else
            h.Add("Returns_Integral", 0)
        End If
        h.Add("Returns_classification", "退货")
        ' "YES" marks a return that has replacement goods listed in Replacementshop.
        If Replacementshop.ListViewEx1.Items.Count > 0 Then
            h.Add("Returns", "YES")
        Else
            h.Add("Returns", "NO")
        End If

        h.Add("COMMENT", TextBoxX14.Text)
        If myMemberType = "跨店会员" Then
            h.Add("Branch_Office1", (CurrMember("Branch_Office")))
        End If

        ' The table goes into mybb before AddSQL. Setting h to Nothing at the end only drops the
        ' local reference; mybb still holds the table.
        mybb.Add(h)

        ' Stock is updated with the item's Tag, the returned quantity from column 5 and the value
        ' in column 9.
        UpdateSTOCKNUM(lv.Tag, lv.SubItems(5).Text, lv.SubItems(9).Text)
        If myMemberType = "跨店会员" Then
            AddSQL("Return_Of_Goods", h, CurrMember("Branch_Office"))
        Else
            AddSQL("Return_Of_Goods", h, "")
        End If
        h = Nothing
    End Sub
    ''' <summary>
    ''' Writes the item into DEAL_DETAIL with price, quantity, total and commission negated so it
    ''' offsets the original sale. For example, price 12.5, quantity 2, total 25 becomes -12.5, -2,
    ''' -25.
    ''' </summary>
    Public Sub SaveProductItemD(ByVal lv As ListViewItem)
        Dim h As Hashtable = New Hashtable()
        h.Add("DEAL_HISTORY_ID", CurrFormNo2)
        If SHOPPING_GUIDE_ID1.Items.Count > 0 AndAlso ComboBoxEx2.SelectedItem IsNot Nothing Then
            h.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID"))
            h.Add("SHOPPING_GUIDE_NAME", ComboBoxEx2.SelectedItem.tag("GUIDE_NAME"))
        End If
        h.Add("PRODUCT_INFO_ID", lv.SubItems(0).Text)
        h.Add("PRODUCT_NAME", lv.SubItems(1).Text)
        h.Add("PRODUCT_GROUP_NAME", lv.SubItems(2).Text)
        h.Add("ORIGINAL_PRICE", -(CDbl(lv.SubItems(3).Text)))
        h.Add("DEAR_PRICE", -(CDbl(lv.SubItems(4).Text)))
        h.Add("BUY_COUNT", -(CDbl(lv.SubItems(5).Text)))
        h.Add("TOTAL_PRICE", -(CDbl(lv.SubItems(6).Text)))
        h.Add("OPERATOR_ID", caozuoyuan1)
        ' Only the date is kept here, while SaveProductItem1 stores the full timestamp.
        h.Add("DEAL_DATE", Now.ToShortDateString)
        h.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        If CDbl(lv.SubItems(7).Text.ToString) <> 0 Then
            h.Add("COMMISSION_MONEY", -(CDbl(lv.SubItems(7).Text)))
        Else
            h.Add("COMMISSION_MONEY", 0)
        End If

        If lv.Tag("Deduct_a_percentage").ToString <> "" Then
            h.Add("Deduct_a_percentage", lv.Tag("Deduct_a_percentage"))
        Else
            h.Add("Deduct_a_percentage", 0)
        End If
        ' A nonzero Deduct_a_percentage with Way_ID "1" is labelled by amount, and with Way_ID "0"
        ' by ratio. A zero or blank percentage is labelled as having no commission set. A nonzero
        ' percentage with any other Way_ID adds no PROPORTIONAL key.
        If lv.Tag("Way_ID").ToString = "1" And lv.Tag("Deduct_a_percentage").ToString <> "0" Then
            h.Add("PROPORTIONAL", "按金额")
        ElseIf lv.Tag("Way_ID").ToString = "0" And lv.Tag("Deduct_a_percentage").ToString <> "0" Then
            h.Add("PROPORTIONAL", "按比例")
        ElseIf lv.Tag("Deduct_a_percentage").ToString = "0" Or lv.Tag("Deduct_a_percentage").ToString = "" Then
            h.Add("PROPORTIONAL", "商品未设提成")
        End If
        ' The check looks at the Tag's Purchase_PRICE, but the stored value is column 8 negated.
        ' When the Tag value is blank, the string "0" is stored.
        If lv.Tag("Purchase_PRICE").ToString <> "" Then
            h.Add("Purchase_PRICE", -(CDbl(lv.SubItems(8).Text)))
        Else
            h.Add("Purchase_PRICE", "0")
        End If
        h.Add("PRODUCT_Type", "商品")
        h.Add("Service_No", Service_No1.Text)
        h.Add("Classification", "已退货")
        If myMemberType = "跨店会员" Then
            h.Add("Branch_Office1", (CurrMember("Branch_Office")))
        End If
        mygg.Add(h)
        If myMemberType = "跨店会员" Then
            AddSQL("DEAL_DETAIL", h, CurrMember("Branch_Office"))
        Else
            AddSQL("DEAL_DETAIL", h, "")
        End If
        h = Nothing
    End Sub
End Class
