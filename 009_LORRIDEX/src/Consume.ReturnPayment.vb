' Handles a member's ordinary goods return at the till. The return-payment dialog's event checks
' the member password and shows a summary for confirmation. It then writes the member totals,
' return records, negated deal-detail rows and the top-up in a fixed sequence, and finishes with
' the cash drawer, the receipt and an SMS. Every writer reads ListViewEx3 rows by column position
' (0 id, 1 name, 2 group, 3 price, 4 net price, 5 quantity, 6 total, 7 commission, 8 purchase
' price, 9 passed to the stock update), so each depends on that column order. Records for
' cross-store members go to the member's branch, and all others use an empty branch.
Imports LORRIDEX.MK
Imports System.Data.SqlClient
Imports CallaFen.CSqlHelper
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl
#Region "普通退货"
    ''' <summary>
    ''' The dialog values are copied to the form fields first, so they are set even when the
    ''' password check or a prompt below cancels the return. A wrong password or a No at either
    ''' prompt exits before anything is saved.
    ''' </summary>
    Private Sub tuihuozhifu_tuihuozhifu(ByVal Congzhi_CARD_BALANCE As Double, ByVal Checkxuanze As Boolean, ByVal SHITUI_MONEY As Double, ByVal SHITUIXIANJIN_CASH As Double, ByVal TUIHUOZhaoLing As Double, ByVal XIAOFEIConsumePWD As String, ByVal CheckPrint1 As Boolean) Handles tuihuozhifu.l
        SHITUIXIANJIN_CASH1 = SHITUIXIANJIN_CASH
        TUIHUOZhaoLing1 = TUIHUOZhaoLing
        checkchongzhi = Checkxuanze
        congzhi_1 = Congzhi_CARD_BALANCE
        If CurrMember("MEMBER_PASSWORD") <> XIAOFEIConsumePWD Then
            MsgBox("    密码错误，请重新输入！   ", MsgBoxStyle.Information, "会员退货")
            Exit Sub
        End If
        ' Negative change means less cash is handed back than is owed; the user may still go on.
        If TUIHUOZhaoLing < 0 Then
            If MsgBox("   [实退现金]小于[应退金额]！是否继续？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "会员退货") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Dim Msg As String = "" : Dim Msg2 As String = ""
        Msg = Msg & "服务单号：" & Service_No1.Text & vbCrLf
        Msg = Msg & "-----------------------------" & vbCrLf
        Msg = Msg & "应退金额：" & SHITUI_MONEY & "元 " & vbCrLf
        If Checkxuanze Then
            Msg = Msg & "充值卡内金额：" & Congzhi_CARD_BALANCE & "元  " & vbCrLf
        Else
            Msg = Msg & "充值卡内金额：0 元  " & vbCrLf
        End If
        Msg = Msg & "实退现金：" & SHITUIXIANJIN_CASH & "元  " & vbCrLf
        Msg = Msg & "应退：" & yingfu1.Text & "元  实退：" & shifu1.Text & "元" & vbCrLf
        Msg = Msg & "找回：" & TUIHUOZhaoLing & "元  优惠：" & youhui1.Text & "元" & vbCrLf
        Msg = Msg & "扣减积分：" & TextBoxX3.Text & vbCrLf
        Msg = Msg & "卡内余额：" & Math.Round(CurrMember("BALANCE"), 2) & "元  " & vbCrLf
        ' Msg2 keeps the summary without the item list or the question and later becomes the SMS
        ' body. tuihuomsg puts the item list from CreatePrnList1 in front of the same summary.
        Msg2 = Msg
        tuihuomsg = CreatePrnList1(ListViewEx3) & Msg
        Msg = Msg & "请确认以上退货信息，确定要退货请点[是]，放弃退货请点[否]" & vbCrLf
        If MsgBox(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员退货") = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If

        ' The four-way branch picks the SaveTotal arguments. The balance gets the card amount
        ' added only when Checkxuanze is set. The bonus drops by the TextBoxX3 points only when
        ' the result stays at zero or above, else Nothing is passed. Owed money is passed only
        ' when it is not empty, else Nothing. Example: balance 100, card 50 checked, bonus 30,
        ' points 40 gives SaveTotal(150, Nothing, times, owed).
        If (CurrMember("BONUS") - TextBoxX3.Text) >= 0 Then
            If CurrMember("Owe_Money").ToString <> "" Then
                If Checkxuanze Then
                    SaveTotal(CurrMember("BALANCE") + Congzhi_CARD_BALANCE, CurrMember("BONUS") - TextBoxX3.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                Else
                    SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX3.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                End If
            Else
                If Checkxuanze Then
                    SaveTotal(CurrMember("BALANCE") + Congzhi_CARD_BALANCE, CurrMember("BONUS") - TextBoxX3.Text, CurrMember("LEAVING_DEAL_TIMES"), Nothing)
                Else
                    SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX3.Text, CurrMember("LEAVING_DEAL_TIMES"), Nothing)
                End If
            End If
        Else
            If CurrMember("Owe_Money").ToString <> "" Then
                If Checkxuanze Then
                    SaveTotal(CurrMember("BALANCE") + Congzhi_CARD_BALANCE, Nothing, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                Else
                    SaveTotal(CurrMember("BALANCE"), Nothing, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                End If
            Else
                If Checkxuanze Then
                    SaveTotal(CurrMember("BALANCE") + Congzhi_CARD_BALANCE, Nothing, CurrMember("LEAVING_DEAL_TIMES"), Nothing)
                Else
                    SaveTotal(CurrMember("BALANCE"), Nothing, CurrMember("LEAVING_DEAL_TIMES"), Nothing)
                End If
            End If
        End If
        ' Saving runs in this order: totals, then the deal, the return records, the negated deal
        ' details and the top-up.
        SaveDeal1()
        SaveProductItems1()
        biaojituihuo()
        Savechongzhi(Congzhi_CARD_BALANCE)
        ' The drawer opens when the setting is Y or N; an empty or other value skips it.
        If (SysInfo("Openthebox") = "Y" Or SysInfo("Openthebox") = "N") And SysInfo("Openthebox").ToString <> "" Then
            OpenMoneyBox()
        End If
        If CheckPrint1 Then
            ' Any printing exception is reported as a missing receipt printer, and the return is
            ' already saved by then.
            Try
                PrintDocument2.Print()
            Catch ex As Exception
                MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "新建会员")
            End Try
        End If
        If loadSysInfo.Item("IS_SEND_DEAL_SMS") = "Y" Then
            ' SMS goes only to an 11-character mobile number. Platform 1 or an empty setting sends
            ' through Cmsm on a new thread, so the till does not wait. Platform 2 records and
            ' sends on this thread. Any other value sends nothing.
            If CurrMember.Item("MOBILE_NO").ToString <> "" And CurrMember.Item("MOBILE_NO").ToString.Length = 11 Then
                Msg2 = CurrMember.Item("MEMBER_NAME").ToString & "：您好！您的" & Msg2 & loadSysInfo.Item("SMS_SEND_NAME").ToString
                If loadSysInfo.Item("SMS_Platform").ToString = "1" Or loadSysInfo.Item("SMS_Platform").ToString = "" Then '手机短信猫
                    Dim XieCms As New Cmsm(loadSysInfo.Item("SMS_ACCOUT").ToString, loadSysInfo.Item("SMS_PASSWORD").ToString, CurrMember.Item("MOBILE_NO").ToString, Msg2, "退货提示短信", Me.Tag("ADMIN_ID"))
                    Dim T As New System.Threading.Thread(AddressOf XieCms.Send)
                    T.Start()
                ElseIf loadSysInfo.Item("SMS_Platform").ToString = "2" Then
                    Dim bayou As New bayouduanxing
                    bayou.duanxinglr(CurrMember.Item("MOBILE_NO").ToString, Msg2, "退货提示短信", Me.Tag("ADMIN_ID"))
                    bayou.bayoudx(loadSysInfo.Item("SMS_ACCOUT").ToString, loadSysInfo.Item("SMS_PASSWORD").ToString, Msg2, CurrMember.Item("MOBILE_NO").ToString, "N")
                End If
            End If
        End If
        MsgBox("会员[" & CurrMember("MEMBER_NO") & "]退货成功！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员退换货")
        ' Closing the dialog and reloading the search list readies the form for the next member.
        tuihuozhifu.Close()
        Consume_Search5.Rselect()
    End Sub
    ''' <summary>
    ''' savedeal2 runs once before any detail row is written, then each returned item in ListViewEx3
    ''' gets one negated deal-detail row.
    ''' </summary>
    Public Sub biaojituihuo()
        Dim li As New ListViewItem
        Dim hash1 As New Hashtable
        savedeal2()
        For Each li In ListViewEx3.Items
            SaveProductItemD(li)
        Next
        hash1 = Nothing
    End Sub
    ''' <summary>
    ''' Builds the receipt's item block. A name of 8 or more characters (10 with the leading line
    ''' break) puts quantity and total on an indented next line, while shorter names keep them on
    ''' one line. The column 6 text is summed through implicit conversion to Double. An empty list
    ''' yields only a total of 0 and its MK.NumToString text.
    ''' </summary>
    Public Function CreatePrnList1(ByVal lv As ListView) As String
        Dim li As ListViewItem
        Dim sum As Double
        Dim Msg As String = ""
        For Each li In lv.Items
            If Len(vbCrLf & li.SubItems(1).Text) >= 10 Then
                Msg = Msg & vbCrLf & li.SubItems(1).Text & vbCrLf & "                " & li.SubItems(5).Text & "    " & li.SubItems(6).Text & "元"
            Else
                Msg = Msg & vbCrLf & li.SubItems(1).Text & "    " & li.SubItems(5).Text & "    " & li.SubItems(6).Text & "元"
            End If
            sum = sum + li.SubItems(6).Text
        Next
        Msg = Msg & vbCrLf
        Msg = Msg & vbCrLf & "合计：" & sum & " 元"
        Msg = Msg & vbCrLf & "大写：" & MK.NumToString(sum) & vbCrLf
        Return Msg
    End Function
    ''' <summary>
    ''' Writes one return record per returned row, and each call also updates stock.
    ''' </summary>
    Public Sub SaveProductItems1()
        Dim li As New ListViewItem
        For Each li In ListViewEx3.Items
            SaveProductItem1(li)
        Next
    End Sub
    ''' <summary>
    ''' For each replacement item, tuihuo1 runs before SaveProductItemT on the same row.
    ''' </summary>
    Public Sub SaveProductItems2()
        Dim li As New ListViewItem
        For Each li In Replacementshop.ListViewEx1.Items
            tuihuo1(li)
            SaveProductItemT(li)
        Next
    End Sub
    ''' <summary>
    ''' Builds one Return_Of_Goods row under CurrFormNo. The guide fields are added only when the
    ''' guide combo holds items.
    ''' </summary>
    Public Sub SaveProductItem1(ByVal lv As ListViewItem)
        Dim h As New Hashtable
        h.Add("Returns_Order_ID", CurrFormNo)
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
        h.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
        h.Add("Returns_time", Now.ToString)
        h.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        h.Add("MEMBER_NAME", CurrMember("MEMBER_NAME"))
        h.Add("PRODUCT_Type", "商品")
        h.Add("Ticket_No", TextBoxX9.Text)
        ' Points come from column 4 times column 5 divided by BONUS_RATIO, rounded by CInt to the
        ' nearest even number. For example, 25 / 10 = 2.5 gives 2. A ratio of zero records 0
        ' instead of dividing.
        If SysInfo("BONUS_RATIO").ToString <> "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then h.Add("Returns_Integral", CInt(lv.SubItems(4).Text * lv.SubItems(5).Text / SysInfo("BONUS_RATIO"))) Else h.Add("Returns_Integral", 0)
        h.Add("Returns_classification", "退货")
        ' Returns is YES whenever the replacement list holds any items.
        If Replacementshop.ListViewEx1.Items.Count > 0 Then
            h.Add("Returns", "YES")
        Else
            h.Add("Returns", "NO")
        End If
        h.Add("COMMENT", TextBoxX14.Text)
        If myMemberType = "跨店会员" Then
            h.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        ' The row is kept in mybb before stock is updated from the row tag, quantity and column 9,
        ' and then it is queued with AddSQL.
        mybb.Add(h)
        UpdateSTOCKNUM(lv.Tag, lv.SubItems(5).Text, lv.SubItems(9).Text)

        If myMemberType = "跨店会员" Then
            AddSQL("Return_Of_Goods", h, CurrMember("Branch_Office"))
        Else
            AddSQL("Return_Of_Goods", h, "")
        End If
        h = Nothing
    End Sub
    ''' <summary>
    ''' Writes one deal-detail row under CurrFormNo2 for a returned item. Price, net price,
    ''' quantity, total, commission and purchase price are stored as negative amounts.
    ''' </summary>
    Public Sub SaveProductItemD(ByVal lv As ListViewItem)  'deal detail
        Dim h As New Hashtable
        h.Add("DEAL_HISTORY_ID", CurrFormNo2)
        If SHOPPING_GUIDE_ID1.Items.Count > 0 AndAlso ComboBoxEx2.SelectedItem IsNot Nothing Then
            h.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID"))
            h.Add("SHOPPING_GUIDE_NAME", ComboBoxEx2.SelectedItem.tag("GUIDE_NAME"))
        End If
        h.Add("PRODUCT_INFO_ID", lv.SubItems(0).Text)
        h.Add("PRODUCT_NAME", lv.SubItems(1).Text)
        h.Add("PRODUCT_GROUP_NAME", lv.SubItems(2).Text)
        h.Add("ORIGINAL_PRICE", -lv.SubItems(3).Text)
        h.Add("DEAR_PRICE", -lv.SubItems(4).Text)
        h.Add("BUY_COUNT", -lv.SubItems(5).Text)
        h.Add("TOTAL_PRICE", -lv.SubItems(6).Text)
        h.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
        ' The deal date holds only the short date, while the return record stores the full
        ' timestamp.
        h.Add("DEAL_DATE", Now.ToShortDateString)
        h.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        ' Column 7 is compared numerically, and a zero commission is stored as 0 rather than
        ' negated.
        If lv.SubItems(7).Text.ToString <> 0 Then
            h.Add("COMMISSION_MONEY", -lv.SubItems(7).Text)
        Else
            h.Add("COMMISSION_MONEY", 0)
        End If
        If lv.Tag("Deduct_a_percentage").ToString <> "" Then
            h.Add("Deduct_a_percentage", lv.Tag("Deduct_a_percentage"))
        Else
            h.Add("Deduct_a_percentage", 0)
        End If
        ' Way_ID 1 with a nonzero percentage is recorded as by amount, and Way_ID 0 as by ratio. A
        ' percentage of 0 or empty means no commission is set. A nonzero percentage with any other
        ' Way_ID adds no PROPORTIONAL key.
        If lv.Tag("Way_ID").ToString = "1" And lv.Tag("Deduct_a_percentage").ToString <> "0" Then
            h.Add("PROPORTIONAL", "按金额")
        ElseIf lv.Tag("Way_ID").ToString = "0" And lv.Tag("Deduct_a_percentage").ToString <> "0" Then
            h.Add("PROPORTIONAL", "按比例")
        ElseIf lv.Tag("Deduct_a_percentage").ToString = "0" Or lv.Tag("Deduct_a_percentage").ToString = "" Then
            h.Add("PROPORTIONAL", "商品未设提成")
        End If
        ' The tag's purchase price only decides whether a value is present; the stored value is
        ' the negated column 8.
        If lv.Tag("Purchase_PRICE").ToString <> "" Then
            h.Add("Purchase_PRICE", -lv.SubItems(8).Text)
        Else
            h.Add("Purchase_PRICE", "0")
        End If
        h.Add("PRODUCT_Type", "商品")
        h.Add("Service_No", Service_No1.Text)
        h.Add("Classification", "已退货")


        ' For cross-store members, Branch_Office1 is added and the member's branch is passed to
        ' AddSQL. The row is also kept in mygg.
        If myMemberType = "跨店会员" Then
            h.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        mygg.Add(h)

        If myMemberType = "跨店会员" Then
            AddSQL("DEAL_DETAIL", h, CurrMember("Branch_Office"))
        Else
            AddSQL("DEAL_DETAIL", h, "")
        End If

        h = Nothing
    End Sub
#End Region
End Class
