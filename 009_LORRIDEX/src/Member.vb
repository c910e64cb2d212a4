' Shows one member picked in the Consume_Search1 control and lets the operator edit, delete,
' report lost, unlock or renumber that member's card. Choosing a member stores its row in
' CurrMember, fills the controls and enables the action buttons. Every later action builds its
' filter from CurrMember's MEMBER_ID, so a member must be selected first. Each write is made twice
' with the same values and filter: through mydb and through UpdateSQL or DeleteSQL. After a write
' the search control runs again so the shown data reloads.
Imports CallaFen

Public Class Member
    ''' <summary>
    ''' Bound to the MEMBER table over the shared OleConn, which this form opens on load and closes
    ''' on dispose.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "MEMBER")
    ''' <summary>
    ''' Set only in Consume_Search1_SelectMember; GetMemberStat and every button handler index it.
    ''' </summary>
    Dim CurrMember As DataRow
    '加载窗体
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The state check leaves a connection that is already closed alone.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        ' The grade combo must be filled before a member is shown, because Set_MEMBER_GRADE
        ' searches its items.
        Call Load_MEMBER_GRADE(MEMBER_GRADE_ID)
    End Sub
    '加载窗体 结束
    Sub Set_MEMBER_GRADE(ByVal GRADE_ID As Integer)
        Dim CItem As DevComponents.Editors.ComboItem
        For Each CItem In MEMBER_GRADE_ID.Items
            If CItem.Tag("MEMBER_GRADE_ID") = GRADE_ID Then
                MEMBER_GRADE_ID.SelectedItem = CItem
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Checks expiry first, using CurrMember rather than the row being shown, so CurrMember must be
    ''' set before this runs. A card past its VALIDITY_DATE shows "卡已过期" whatever its state, so a
    ''' lost card dated yesterday shows as expired. Otherwise "Y" or "L" gives its text, and any
    ''' other code gives an empty string.
    ''' </summary>
    Function GetMemberStat(ByVal MemberStatID As String) As String
        GetMemberStat = ""
        If CDate(CurrMember("VALIDITY_DATE")) > Now Then
            If MemberStatID = "Y" Then GetMemberStat = "有效"
            If MemberStatID = "L" Then GetMemberStat = "挂失，卡锁定"
        Else
            GetMemberStat = "卡已过期"
        End If
    End Function

    ''' <summary>
    ''' Null BONUS, BALANCE and Owe_Money show as 0 and a null password as empty. The confirm box
    ''' copies the password, so saving without retyping passes the match check.
    ''' </summary>
    Sub ShowMemeber(ByVal MemberInfo As DataRow, ByVal ChargeCount As Hashtable)
        MEMBER_NO.Text = MemberInfo("MEMBER_NO")
        If Not IsDBNull(MemberInfo("BONUS")) Then
            BONUS.Text = MemberInfo("BONUS")
        Else
            BONUS.Text = 0
        End If
        Set_MEMBER_GRADE(MemberInfo("MEMBER_GRADE_ID"))
        If Not IsDBNull(MemberInfo("BALANCE")) Then
            BALANCE.Text = MemberInfo("BALANCE")
        Else
            BALANCE.Text = 0
        End If
        ' SEX and IDENTITY_TYPE are stored as combo indexes, and the text converts to
        ' SelectedIndex.
        SEX.SelectedIndex = (MemberInfo("SEX").ToString())
        MEMBER_NAME.Text = MemberInfo("MEMBER_NAME").ToString()
        If Not IsDBNull(MemberInfo("MEMBER_PASSWORD")) Then
            MEMBER_PASSWORD.Text = MemberInfo("MEMBER_PASSWORD")
        Else
            MEMBER_PASSWORD.Text = ""
        End If
        RMEMBER_PASSWORD.Text = MEMBER_PASSWORD.Text
        ' A null Owe_Money gives an empty string from ToString, so it also shows 0.
        If MemberInfo("Owe_Money").ToString <> "" Then
            OweMoney.Text = MemberInfo("Owe_Money").ToString
        Else
            OweMoney.Text = 0
        End If

        IDENTITY_NO.Text = MemberInfo("IDENTITY_NO").ToString()
        IDENTITY_TYPE.SelectedIndex = (MemberInfo("IDENTITY_TYPE").ToString())
        MOBILE_NO.Text = MemberInfo("MOBILE_NO").ToString()
        TEL.Text = MemberInfo("TEL").ToString()
        EMAIL.Text = MemberInfo("EMAIL").ToString()
        QQ.Text = MemberInfo("QQ").ToString()

        ' A Calendar_Judgment of "0" or empty selects the first radio button and the date field;
        ' any other value selects the two lunar combos.
        If (MemberInfo("Calendar_Judgment").ToString = "0" Or MemberInfo("Calendar_Judgment").ToString = "") Then
            yangli_1.Checked = True
            ComboBoxEx1.Enabled = False
            ComboBoxEx2.Enabled = False
            BIRTHDAY_YEAR.Enabled = True
            BIRTHDAY_YEAR.Text = MemberInfo("BIRTHDAY_YEAR")
        Else
            yingli_1.Checked = True
            ComboBoxEx1.Enabled = True
            ComboBoxEx2.Enabled = True
            BIRTHDAY_YEAR.Enabled = False
            ' Splits by position to match the save format of first item, "月", second item. For
            ' example, "3月15" gives "3" and "15". The split only lines up when the first part is
            ' one character.
            ComboBoxEx1.Text = Mid(MemberInfo("Lunar_Calendar"), 1, 1)
            ComboBoxEx2.Text = Mid(MemberInfo("Lunar_Calendar"), 3, 2)

        End If

        COMPANY.Text = MemberInfo("COMPANY").ToString()
        ADDRESS.Text = MemberInfo("ADDRESS").ToString()
        VALIDITY_DATE.Text = MemberInfo("VALIDITY_DATE")
        CUSTOM_C1.Text = MemberInfo("CUSTOM_C1").ToString()
        CUSTOM_C2.Text = MemberInfo("CUSTOM_C2").ToString()
        CUSTOM_C3.Text = MemberInfo("CUSTOM_C3").ToString()
        CUSTOM_C4.Text = MemberInfo("CUSTOM_C4").ToString()
        COMMENT.Text = MemberInfo("COMMENT").ToString()
        REG_DATE.Text = MemberInfo("REG_DATE").ToString()
        MEMBER_STATE.Text = GetMemberStat(MemberInfo("MEMBER_STATE").ToString())

        ' Adds one line per Hashtable entry, which holds a product number and a count, with the
        ' product name looked up by that number. The total goes last and is selected. For example,
        ' entries A1=3 and B2=2 give two lines and then "总次数：5". Hashtable order is not fixed.
        LEAVING_DEAL_TIMES.Items.Clear()
        Dim ObjCharge As Object, I As Integer
        I = 0
        For Each ObjCharge In ChargeCount
            LEAVING_DEAL_TIMES.Items.Add("[" & ObjCharge.key & "]" & GetFeileValue("PRODUCT_INFO", "PRODUCT_NAME", "PRODUCT_NO='" & CStr(ObjCharge.key).Replace("'", "''") & "'") & " " & ObjCharge.value & "次")
            I = I + ObjCharge.value
        Next
        LEAVING_DEAL_TIMES.Items.Add("总次数：" & I)
        LEAVING_DEAL_TIMES.SelectedIndex = LEAVING_DEAL_TIMES.Items.Count - 1
    End Sub

    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As Hashtable) Handles Consume_Search1.SelectMember
        ' This returns before CurrMember is set, so the previously selected member stays current.
        If MemberType = "跨店会员" Then
            MsgBox("是跨店卡，请在发卡店进行会员资料管理！", MsgBoxStyle.Information, "会员管理")
            Exit Sub
        End If
        CurrMember = Member
        ShowMemeber(Member, ChargeCount)
        ButtonX1.Enabled = True
        ButtonX2.Enabled = True
        ButtonX3.Enabled = True
        ButtonX4.Enabled = True
    End Sub
    ''' <summary>
    ''' Quotes are doubled before the number goes into the filter. The result is True when any
    ''' MEMBER row already has this number.
    ''' </summary>
    Function isMemberNo(ByVal MemberNo As String) As Boolean
        Dim dt As New DataTable
        isMemberNo = False
        dt = mydb.Find("", "MEMBER_NO='" & MemberNo.Replace("'", "''") & "'", "")
        If dt.Rows.Count > 0 Then isMemberNo = True
    End Function
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If MEMBER_NAME.Text.Trim = "" Then
            MsgBox("    会员名称不能为空！   ", MsgBoxStyle.Information, "新建会员")
            MEMBER_NAME.Focus()
            Exit Sub
        End If
        If MEMBER_PASSWORD.Text <> RMEMBER_PASSWORD.Text Then
            MsgBox("    密码输入不一致！   ", MsgBoxStyle.Information, "新建会员")
            MEMBER_PASSWORD.Focus()
            Exit Sub
        End If


        Dim MemberValue As New Hashtable
        ' The grade comes from the selected item's Tag, so a grade must be selected.
        MemberValue.Add("MEMBER_GRADE_ID", MEMBER_GRADE_ID.SelectedItem.Tag("MEMBER_GRADE_ID").ToString())
        MemberValue.Add("SEX", SEX.SelectedIndex)
        MemberValue.Add("MEMBER_NAME", MEMBER_NAME.Text)

        ' Owe_Money is written only while the stored value is empty, so once it is set this form
        ' never changes it.
        If CurrMember("Owe_Money").ToString = "" Then
            MemberValue.Add("Owe_Money", OweMoney.Text)
        End If


        MemberValue.Add("MEMBER_PASSWORD", MEMBER_PASSWORD.Text)
        MemberValue.Add("IDENTITY_NO", IDENTITY_NO.Text)
        MemberValue.Add("IDENTITY_TYPE", IDENTITY_TYPE.SelectedIndex)
        MemberValue.Add("MOBILE_NO", MOBILE_NO.Text)
        MemberValue.Add("TEL", TEL.Text)
        MemberValue.Add("EMAIL", EMAIL.Text)
        MemberValue.Add("QQ", QQ.Text)

        ' The solar branch saves the date field. The lunar branch saves today's date as
        ' BIRTHDAY_YEAR along with the month-day text. If neither button is checked, none of these
        ' keys are written.
        If yangli_1.Checked = True Then
            MemberValue.Add("Calendar_Judgment", "0")
            MemberValue.Add("BIRTHDAY_YEAR", BIRTHDAY_YEAR.Value.ToString)


        ElseIf yingli_1.Checked = True Then
            MemberValue.Add("BIRTHDAY_YEAR", Now.Date)

            MemberValue.Add("Calendar_Judgment", "1")
            MemberValue.Add("Lunar_Calendar", ComboBoxEx1.SelectedItem.ToString + "月" + ComboBoxEx2.SelectedItem.ToString)

        End If


        MemberValue.Add("COMPANY", COMPANY.Text)
        MemberValue.Add("ADDRESS", ADDRESS.Text)
        MemberValue.Add("VALIDITY_DATE", VALIDITY_DATE.Value.ToString)
        MemberValue.Add("CUSTOM_C1", CUSTOM_C1.Text)
        MemberValue.Add("CUSTOM_C2", CUSTOM_C2.Text)
        MemberValue.Add("CUSTOM_C3", CUSTOM_C3.Text)
        MemberValue.Add("CUSTOM_C4", CUSTOM_C4.Text)
        MemberValue.Add("COMMENT", COMMENT.Text)
        mydb.Update(MemberValue, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
        UpdateSQL("Member", MemberValue, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", True)
        MsgBox("    会员卡号(" & MEMBER_NO.Text & ")修改成功！" & vbCrLf & vbCrLf & "    点击OK后，可以继续修改会员！   ", MsgBoxStyle.Information, "会员管理")
        ' Runs the search again so the list and fields show the saved values.
        Consume_Search1.Rselect()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Removes the member row, then the rows of four related tables. Those tables are matched
        ' on their MEMBER_NO column against this member's MEMBER_ID value.
        If MsgBox("    会员[" & MEMBER_NO.Text & "]所有信息将被删除，是否要执行删除操作？   ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "会员管理") = MsgBoxResult.Yes Then
            mydb.Delete("MEMBER_ID=" & CurrMember("MEMBER_ID"))
            DeleteSQL("Member", "MEMBER_ID=" & CurrMember("MEMBER_ID"), "")
            ClearData("BONUS_EXCHANGE_HISTORY", "MEMBER_NO=" & CurrMember("MEMBER_ID"))
            ClearData("CHARGE_HISTORY", "MEMBER_NO=" & CurrMember("MEMBER_ID"))
            ClearData("DEAL_DETAIL", "MEMBER_NO=" & CurrMember("MEMBER_ID"))
            ClearData("DEAL_HISTORY", "MEMBER_NO=" & CurrMember("MEMBER_ID"))
            MsgBox("    会员[" & MEMBER_NO.Text & "]所有信息删除成功！   ", MsgBoxStyle.Information, "会员管理")
            Consume_Search1.Rselect()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the matching rows of one table through a new CallaFen instance, then repeats the
    ''' delete through DeleteSQL.
    ''' </summary>
    Sub ClearData(ByVal SysName As String, ByVal strWhere As String)
        ' Each call makes a new instance bound to SysName and releases it afterwards.
        Dim db As New CallaFen.CallaFen(OleConn, SysName)
        db.Delete(strWhere)
        DeleteSQL(SysName, strWhere, "")
        db = Nothing
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' A card already in state L is not locked again. ButtonItem1 likewise skips a card already
        ' in state Y.
        If CurrMember("MEMBER_STATE") = "L" Then Exit Sub
        If MsgBox("    确定要挂失会员[" & MEMBER_NO.Text & "]吗？   ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "会员管理") = MsgBoxResult.Yes Then
            LockMember("L")
            MsgBox("    会员[" & MEMBER_NO.Text & "]挂失成功！   ", MsgBoxStyle.Information, "会员管理")
            Consume_Search1.Rselect()
        End If
    End Sub
    ''' <summary>
    ''' Writes only MEMBER_STATE, through both write paths with the same filter.
    ''' </summary>
    Sub LockMember(ByVal MEMBERSTATE As String)
        Dim MemberValue As New Hashtable
        MemberValue.Add("MEMBER_STATE", MEMBERSTATE)
        mydb.Update(MemberValue, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
        UpdateSQL("Member", MemberValue, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", True)
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        If CurrMember("MEMBER_STATE") = "Y" Then Exit Sub
        If MsgBox("    确定要对会员[" & MEMBER_NO.Text & "]做取消挂失操作吗？   ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "会员管理") = MsgBoxResult.Yes Then
            LockMember("Y")
            MsgBox("    会员[" & MEMBER_NO.Text & "]取消挂失成功！   ", MsgBoxStyle.Information, "会员管理")
            Consume_Search1.Rselect()
        End If
    End Sub

    ''' <summary>
    ''' One dialog instance lasts as long as the form and is reused on each click. WithEvents lets
    ''' its ChangeMemberNo event reach the handler below.
    ''' </summary>
    Private WithEvents myChangeNo As New ChangeMemberNo
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        myChangeNo.ShowForm(CurrMember)
    End Sub
    ''' <summary>
    ''' On an empty or duplicate number this returns without closing the dialog, so the operator can
    ''' type again. The dialog is closed only after a successful update.
    ''' </summary>
    Private Sub myChangeNo_ChangeMemberNo(ByVal NewMemberNo As String) Handles myChangeNo.ChangeMemberNo
        If NewMemberNo.Trim = "" Then
            MsgBox("    会员卡号不能为空，请输入卡号！   ", MsgBoxStyle.Information, "会员换卡")
            Exit Sub
        End If
        If isMemberNo(NewMemberNo) Then
            MsgBox("    会员卡号重复，请重新输入！   ", MsgBoxStyle.Information, "会员换卡")
            Exit Sub
        End If
        Dim MemberValue As New Hashtable
        MemberValue.Add("MEMBER_NO", NewMemberNo)
        mydb.Update(MemberValue, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
        UpdateSQL("MEMBER", MemberValue, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", True)
        MsgBox("    会员换卡成功！新会员卡号为：" & NewMemberNo & "     ", MsgBoxStyle.Information, "会员换卡")
        myChangeNo.Close()
        ' Found again by its new number: the list's old position may now hold another member.
        Consume_Search1.MemberNoOrName.Text = NewMemberNo
        Consume_Search1.ButtonX1.PerformClick()
    End Sub


    ''' <summary>
    ''' Turns off the lunar combos and turns on the date field; the stored values are not changed.
    ''' </summary>
    Private Sub yangli_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles yangli_1.CheckedChanged
        ComboBoxEx1.Enabled = False
        ComboBoxEx2.Enabled = False
        BIRTHDAY_YEAR.Enabled = True
    End Sub

    ''' <summary>
    ''' Moves both combos to their first item when they have items, so the save can read
    ''' SelectedItem.
    ''' </summary>
    Private Sub yingli_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles yingli_1.CheckedChanged
        If ComboBoxEx1.Items.Count > 0 Then
            ComboBoxEx1.SelectedIndex = 0
        End If

        If ComboBoxEx2.Items.Count > 0 Then
            ComboBoxEx2.SelectedIndex = 0
        End If


        ComboBoxEx1.Enabled = True
        ComboBoxEx2.Enabled = True
        BIRTHDAY_YEAR.Enabled = False
    End Sub
End Class
