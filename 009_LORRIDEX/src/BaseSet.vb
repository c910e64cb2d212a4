Imports DevComponents.DotNetBar
Imports CallaFen
Public Class BaseSet

    Private mySQL1 As CallaFen.LanlaLinMySQlDb
    Private myab As New CallaFen.CallaFen(OleConn, "Sys_Info")
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        SaveSet()
        ' A code whose trimmed length is exactly 54 passes; any other non-empty text, even
        ' whitespace-only text, falls to the error branch. SaveSet has already run by then, so the
        ' other settings are stored either way, and only Reg_No is left out of the save.
        If Len(Trim(Reg_No.Text)) = 54 Then
            ' tianjiazhuce runs only when chaxunsjkzcm returns True for the trimmed code; the
            ' success message shows whether or not it ran.
            If chaxunsjkzcm(Trim(Reg_No.Text)) = True Then
                tianjiazhuce(Trim(Reg_No.Text))
            End If
            MsgBox("   数据修改成功！ ", MsgBoxStyle.Information, "基本信息设置")
        ElseIf Reg_No.Text.ToString = "" Then
            MsgBox("   数据修改成功！" & Chr(13) & "   您还没有输入注册码，如果没有注册码请登陆网址:www.vendor.example" & Chr(13) & "   与我们联系！         ", MsgBoxStyle.Information, "基本信息设置")
        Else
            MsgBox("   注册码错误,请输入正确的注册码！" & Chr(13) & "   如果您没有注册码请登陆网址:www.vendor.example与我们联系！         ", MsgBoxStyle.Information, "注册码错误！")
            ' Focus goes back to the code box so the user can correct it; Exit Sub skips nothing
            ' further here, since the method ends anyway.
            Reg_No.Focus()
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Turns each character of the code into a number and appends the comma-joined numbers as one
    ''' line to a fixed file path; any failure, such as a missing folder, is swallowed by the empty
    ''' Catch.
    ''' </summary>
    Public Sub tianjiazhuce(ByVal zhuchema As String)


        Dim i As Integer
        Dim UNCODE As String
        UNCODE = ""
        Try


            Dim strfilename As String
            strfilename = "E:\美酷系统\美酷系统\2011-2-15网络版(免费版）\主程序\LanlaLin1\bin\Debug\office.exe"

            For i = 1 To Len(Trim(zhuchema))
                ' Each character code c becomes (c*5+24)*5+17, which is c*25+137, so "A" (65)
                ' gives 1762 and "AB" gives ",1762,1787"; the text always begins with a comma
                ' because UNCODE starts empty.
                UNCODE = UNCODE + "," + CStr(((Asc(Mid(Trim(zhuchema), i, 1)) * 5 + 18 - 7 + 13) * 5 + 17))
            Next i
            ' AppendAllText creates the file if it does not exist, and vbNewLine keeps each code
            ' on its own line.
            Call System.IO.File.AppendAllText(strfilename, UNCODE + vbNewLine)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reads the first row returned by myab.Find into the controls; an empty table makes Rows(0)
    ''' throw, so at least one settings row must exist.
    ''' </summary>
    Public Sub LoadData()
        Dim dt As DataTable = myab.Find("", "", "")
        ' CInt and CDbl throw on a null column, and only Redeem_Money below is guarded, because a
        ' null's ToString is "" and then yields 0.
        BONUS_RATIO.Value = CInt(dt.Rows(0)("BONUS_RATIO"))
        BONUSTOMONEY_RATIO.Value = CDbl(dt.Rows(0)("BONUSTOMONEY_RATIO"))
        REPORT_TITLE.Text = dt.Rows(0)("REPORT_TITLE").ToString
        REPORT_TEL.Text = dt.Rows(0)("REPORT_TEL").ToString
        REPORT_ADDRESS.Text = dt.Rows(0)("REPORT_ADDRESS").ToString
        PRINT_REPORT_NUM.Value = CInt(dt.Rows(0)("PRINT_REPORT_NUM"))
        If dt.Rows(0)("Redeem_Money").ToString <> "" Then
            jinfeizhuan.Value = CDbl(dt.Rows(0)("Redeem_Money"))
        Else
            jinfeizhuan.Value = 0
        End If
        Reg_No.Text = dt.Rows(0)("Reg_No").ToString
        Try
            ' Tag must hold an indexable ADMIN_ID; if Tag is Nothing or lacks it, the Catch skips
            ' both question fields, leaving them as designed.
            If Tag("ADMIN_ID").ToString.ToLower.Trim = "admin" Then
                tishi_wenti.Text = dt.Rows(0)("Question_prompts").ToString
                password_huida.Text = dt.Rows(0)("Question_to_answer").ToString
            Else
                tishi_wenti.Text = dt.Rows(0)("Question_prompts").ToString
                password_huida.Text = "没有权限查看！"
            End If
        Catch ex As Exception

        End Try
        '默认修改积分

        If dt.Rows(0)("CAN_MODIFI_BONUS").ToString = "N" Then
            ' Any stored value other than "N", including an empty one, selects the first option,
            ' and the same rule holds for the two blocks below.
            Me.CAN_MODIFI_BONUS1.Checked = True
        Else
            Me.CAN_MODIFI_BONUS.Checked = True
        End If
        '默认修改金额
        If dt.Rows(0)("CAN_MODIFI_MONEY").ToString = "N" Then
            Me.CAN_MODIFI_MONEY1.Checked = True
        Else
            Me.CAN_MODIFI_MONEY.Checked = True
        End If
        '默认修改折扣
        If dt.Rows(0)("CAN_MODIFI_DISCOUNT").ToString = "N" Then
            Me.CAN_MODIFI_DISCOUNT1.Checked = True
        Else
            Me.CAN_MODIFI_DISCOUNT.Checked = True
        End If

        '是否对会员刷卡服务进行自动预约
        If dt.Rows(0)("Member_Reservation").ToString = "Y" Then
            ' Two separate tests are used, so a stored value that is neither Y nor N leaves both
            ' appointment options unchecked; the remaining Y/N pairs work the same way.
            Me.MemberAppointment.Checked = True
        Else
            Me.MemberAppointment.Checked = False
        End If
        If dt.Rows(0)("Member_Reservation").ToString = "N" Then
            Me.MemberAppointment1.Checked = True
        Else
            Me.MemberAppointment1.Checked = False
        End If
        '消费时是否打开钱箱
        If dt.Rows(0)("Openthebox").ToString = "Y" Then
            ' Openthebox has three states, Y, N and S, each tied to one radio button; any other
            ' value clears all three.
            Me.Openthebox1.Checked = True
        Else
            Me.Openthebox1.Checked = False
        End If

        If dt.Rows(0)("Openthebox").ToString = "N" Then
            Me.Openthebox2.Checked = True
        Else
            Me.Openthebox2.Checked = False
        End If

        If dt.Rows(0)("Openthebox").ToString = "S" Then
            Me.Openthebox3.Checked = True
        Else
            Me.Openthebox3.Checked = False
        End If
        '对员工充值提成
        If dt.Rows(0)("RechargeCommission").ToString = "Y" Then
            Me.RadioButton1.Checked = True
        Else
            Me.RadioButton1.Checked = False
        End If
        If dt.Rows(0)("RechargeCommission").ToString = "N" Then
            Me.RadioButton2.Checked = True
        Else
            Me.RadioButton2.Checked = False
        End If
        '对员工服务消费提成
        If dt.Rows(0)("ServiceCommission").ToString = "Y" Then
            Me.RadioButton4.Checked = True
        Else
            Me.RadioButton4.Checked = False
        End If
        If dt.Rows(0)("ServiceCommission").ToString = "N" Then
            Me.RadioButton3.Checked = True
        Else
            Me.RadioButton3.Checked = False
        End If
        '自动购买
        If dt.Rows(0)("Automatic_Buy").ToString = "Y" Then
            Me.RadioButton5.Checked = True
        Else
            Me.RadioButton5.Checked = False
        End If


        If dt.Rows(0)("Automatic_Buy").ToString = "N" Then
            Me.RadioButton6.Checked = True
        Else
            Me.RadioButton6.Checked = False
        End If
        '积分是否可以兑换
        If dt.Rows(0)("Redeem_open").ToString = "Y" Then
            Me.RadioButton7.Checked = True
        Else
            Me.RadioButton7.Checked = False
        End If


        If dt.Rows(0)("Redeem_open").ToString = "N" Then
            Me.RadioButton8.Checked = True
        Else
            Me.RadioButton8.Checked = False
        End If
        '是否跨店消费
        If dt.Rows(0)("Cross_Shop").ToString = "Y" Then
            Me.Cross_Shop1.Checked = True
        Else
            Me.Cross_Shop1.Checked = False
        End If


        If dt.Rows(0)("Cross_Shop").ToString = "N" Then
            Me.Cross_Shop2.Checked = True
        Else
            Me.Cross_Shop2.Checked = False
        End If

        ' These blocks only set Checked to True and never clear it, so a PAY_TYPE or CARD_TYPE
        ' outside 1 to 3 keeps whatever the designer preselected.
        If dt.Rows(0)("PAY_TYPE").ToString = "1" Then
            Me.PAY_TYPE.Checked = True
        End If
        If dt.Rows(0)("PAY_TYPE").ToString = "2" Then
            Me.PAY_TYPE1.Checked = True
        End If
        If dt.Rows(0)("PAY_TYPE").ToString = "3" Then
            Me.PAY_TYPE2.Checked = True
        End If

        If dt.Rows(0)("CARD_TYPE").ToString = "1" Then
            Me.CARD_TYPE.Checked = True
        End If
        If dt.Rows(0)("CARD_TYPE").ToString = "2" Then
            Me.CARD_TYPE1.Checked = True
        End If
        If dt.Rows(0)("CARD_TYPE").ToString = "3" Then
            Me.CARD_TYPE2.Checked = True
        End If


    End Sub
    ''' <summary>
    ''' Gathers every setting into a hashtable keyed by column name, writes it through myab.Update,
    ''' then may write a second copy through UpdateSQL or AddSQL keyed on the registration code.
    ''' </summary>
    Public Sub SaveSet()
        Dim dt As New Hashtable
        Dim bl As Boolean = False

        dt.Add("BONUS_RATIO", BONUS_RATIO.Value)
        dt.Add("BONUSTOMONEY_RATIO", BONUSTOMONEY_RATIO.Value)
        dt.Add("REPORT_TITLE", REPORT_TITLE.Text.ToString)
        '积分金额
        dt.Add("Redeem_Money", jinfeizhuan.Value)
        dt.Add("REPORT_TEL", REPORT_TEL.Text.ToString)
        dt.Add("REPORT_ADDRESS", REPORT_ADDRESS.Text.ToString)
        dt.Add("PRINT_REPORT_NUM", PRINT_REPORT_NUM.Value)
        ' A whitespace-only code is neither 54 characters once trimmed nor exactly "", so it is
        ' left out of the save and the stored code stays as it was.
        If Len(Trim(Reg_No.Text)) = 54 Or Reg_No.Text.ToString = "" Then
            dt.Add("Reg_No", Reg_No.Text.ToString)
        End If

        If CAN_MODIFI_BONUS.Checked = True Then
            dt.Add("CAN_MODIFI_BONUS", "Y")
        Else
            dt.Add("CAN_MODIFI_BONUS", "N")
        End If
        If CAN_MODIFI_MONEY.Checked = True Then
            dt.Add("CAN_MODIFI_MONEY", "Y")
        Else
            dt.Add("CAN_MODIFI_MONEY", "N")
        End If
        If RadioButton1.Checked = True Then
            dt.Add("RechargeCommission", "Y")
        Else
            dt.Add("RechargeCommission", "N")
        End If
        If RadioButton4.Checked = True Then
            dt.Add("ServiceCommission", "Y")
        Else
            dt.Add("ServiceCommission", "N")
        End If

        If CAN_MODIFI_DISCOUNT.Checked = True Then
            dt.Add("CAN_MODIFI_DISCOUNT", "Y")
        Else
            dt.Add("CAN_MODIFI_DISCOUNT", "N")
        End If
        If MemberAppointment.Checked = True Then
            dt.Add("Member_Reservation", "Y")
        Else
            dt.Add("Member_Reservation", "N")
        End If
        '自动购买
        If RadioButton5.Checked = True Then
            dt.Add("Automatic_Buy", "Y")
        Else
            dt.Add("Automatic_Buy", "N")
        End If

        ' Hashtable.Add throws on a duplicate key, so these three adds rely on only one Openthebox
        ' button being checked; if none is checked, the key is absent.
        If Me.Openthebox1.Checked = True Then
            dt.Add("Openthebox", "Y")
        End If

        If Me.Openthebox2.Checked = True Then
            dt.Add("Openthebox", "N")
        End If

        If Me.Openthebox3.Checked = True Then
            dt.Add("Openthebox", "S")
        End If
        '不继续兑换
        If RadioButton8.Checked = True Then
            ' Only RadioButton8 maps to "N", so when neither redeem option is checked (as after
            ' loading an unknown value), "Y" is saved.
            dt.Add("Redeem_open", "N")
        Else
            dt.Add("Redeem_open", "Y")
        End If

        If Cross_Shop1.Checked = True Then
            dt.Add("Cross_Shop", "Y")
        Else
            dt.Add("Cross_Shop", "N")
        End If
        ' As with Openthebox, a key is added only for a checked button, so no PAY_TYPE or
        ' CARD_TYPE entry goes into the hashtable when none is selected.
        If PAY_TYPE.Checked = True Then
            dt.Add("PAY_TYPE", "1")
        End If
        If PAY_TYPE1.Checked = True Then
            dt.Add("PAY_TYPE", "2")
        End If
        If PAY_TYPE2.Checked = True Then
            dt.Add("PAY_TYPE", "3")
        End If
        If CARD_TYPE.Checked = True Then
            dt.Add("CARD_TYPE", "1")
        End If
        If CARD_TYPE1.Checked = True Then
            dt.Add("CARD_TYPE", "2")
        End If
        If CARD_TYPE2.Checked = True Then
            dt.Add("CARD_TYPE", "3")
        End If

        Try

            If Tag("ADMIN_ID").ToString.ToLower.Trim = "admin" Then
                ' Only an admin can change the security question, and only when both fields are
                ' non-blank; otherwise those keys stay out and the stored pair is untouched.
                If tishi_wenti.Text.Trim <> "" And password_huida.Text.Trim <> "" Then
                    dt.Add("Question_prompts", tishi_wenti.Text.Trim)
                    dt.Add("Question_to_answer", password_huida.Text.Trim)
                End If
            End If
        Catch ex As Exception
        End Try

        myab.Update(dt, "")
        '获取产品序列号
        Try
            ' The trimmed code must be exactly 54 characters; chaxun("Reg_No") gives the stored
            ' code, and an empty result skips the second write entirely.
            If Reg_No.Text.Trim <> "" And Len(Reg_No.Text.Trim) = 54 Then
                Dim Reg_No1 As String
                Reg_No1 = chaxun("Reg_No")

                If Reg_No1 <> "" Then
                    If Reg_No1 = Reg_No.Text.Trim Then
                        ' Modify_Time is added to the same hashtable after myab.Update has already
                        ' used it, so it goes only into this second write.
                        dt.Add("Modify_Time", Now.ToString)
                        ' Single quotes are doubled so the code can sit inside the quoted SQL
                        ' condition.
                        UpdateSQL("SYS_INFO", dt, "Reg_No='" & Replace(Me.Reg_No.Text.Trim, "'", "''") & "'", "", False)
                    Else
                        dt.Add("Modify_Time", Now.ToString)
                        ' A stored code that differs from the entered one leads to inserting a new
                        ' SYS_INFO row instead of updating the existing one.
                        AddSQL("SYS_INFO", dt, "")
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        dt = Nothing
    End Sub
    ''' <summary>
    ''' OleConn is the shared connection that myab was built on, and it is closed here only if it is
    ''' still open.
    ''' </summary>
    Private Sub BaseSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If

    End Sub
    Private Sub BaseSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' myab is created with OleConn when the form is constructed, but the connection is opened
        ' only here, before LoadData first queries it.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If

        Try
            If Tag("ADMIN_ID").ToString.ToLower.Trim <> "admin" Then
                ' Non-admins cannot edit the question fields; if Tag has no ADMIN_ID, the
                ' exception skips this, and the fields stay enabled.
                tishi_wenti.Enabled = False
                password_huida.Enabled = False
            End If
        Catch ex As Exception
        End Try

        LoadData()
        ' Runs after LoadData, so the gating below acts on the appointment options that LoadData
        ' has just set.
        jieduanxuanxian()
    End Sub
    Public Sub jieduanxuanxian()
        ' When gongnenquanxian returns True for "ZIDONYUYUE", tishi is hidden and both appointment
        ' options can be changed; otherwise tishi is shown and both are locked at their loaded
        ' values.
        If gongnenquanxian("ZIDONYUYUE") = True Then
            tishi.Visible = False
            MemberAppointment.Enabled = True
            MemberAppointment1.Enabled = True
        Else
            tishi.Visible = True
            MemberAppointment.Enabled = False
            MemberAppointment1.Enabled = False
        End If
    End Sub


End Class
