''' <summary>
''' A form that shows one member's record, lets the user edit it and saves it back. Load opens the
''' shared OleConn if it is closed, and Disposed closes it again. The caller must then call
''' ShowMemeber with an ID. ShowMemeber reads a single row through mybb from View_Member, fills
''' every control, and lists the remaining consumption counts per product from Charge_Count.
''' ButtonX1 validates the input and gathers the control values into one hashtable. It passes that
''' table, with the same Member_ID filter, to mydb.Update on MEMBER and to MK.UpdateSQL.
''' </summary>
Public Class MemberDetails
    ''' <summary>
    ''' Reads go through mybb on View_Member, which also supplies GRADE_NAME. Writes go through mydb
    ''' on MEMBER.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "MEMBER")
    Dim mybb As New CallaFen.CallaFen(OleConn, "View_Member")
    Dim memberID1 As Integer

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Pairs with MemberDetails_Load, which opens this same connection.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub MemberDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opening an already open OleDb connection throws, so Open is called only when the
        ' connection is closed.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        MEMBER_NAME.Focus()
    End Sub
    '显示会员信息
    Public Sub ShowMemeber(ByVal IDNo As String)
        ' An empty ID shows a message and closes the form before any query runs.
        If IDNo = "" Then
            MsgBox("    您还没有选择会员！   ", MsgBoxStyle.Information, "选择会员")
            Me.Close()
            Return
        End If

        Dim DT As New DataTable
        Dim eventName As String
        Dim eventStatus As String
        Dim EventValue As Object
        Dim AllCount As Integer

        ' Val keeps only the leading numeric part, so "12abc" gives 12 and non-numeric text gives
        ' 0. The filter then reads " MEMBER_ID=12".
        Dim strGetLocalMemberByIdSql As String = " MEMBER_ID=" & CInt(Val(IDNo)) & ""
        memberID1 = CInt(Val(IDNo))

        DT = mybb.Find("", strGetLocalMemberByIdSql, "")

        ' At least one matching row is required, because Rows(0) throws when the query returns
        ' nothing.
        MEMBER_NO.Text = DT.Rows(0).Item("MEMBER_NO").ToString

        ' A null column converts to "" through ToString, so BONUS, BALANCE and Owe_Money show 0
        ' instead of a blank.
        If DT.Rows(0).Item("BONUS").ToString <> "" Then

            BONUS.Text = DT.Rows(0).Item("BONUS").ToString

        Else
            BONUS.Text = 0
        End If


        MEMBER_GRADE1.Text = DT.Rows(0).Item("GRADE_NAME").ToString


        If DT.Rows(0).Item("BALANCE").ToString <> "" Then
            BALANCE.Text = DT.Rows(0).Item("BALANCE").ToString
        Else
            BALANCE.Text = 0
        End If

        ' The string is converted to an index, so the SEX column must hold a number. For example,
        ' "1" selects the second item.
        SEX.SelectedIndex = DT.Rows(0).Item("SEX").ToString
        MEMBER_NAME.Text = DT.Rows(0).Item("MEMBER_NAME").ToString

        If DT.Rows(0).Item("MEMBER_PASSWORD").ToString <> "" Then
            MEMBER_PASSWORD.Text = DT.Rows(0).Item("MEMBER_PASSWORD").ToString
        Else
            MEMBER_PASSWORD.Text = ""
        End If

        RMEMBER_PASSWORD.Text = DT.Rows(0).Item("MEMBER_PASSWORD").ToString

        If DT.Rows(0).Item("Owe_Money").ToString <> "" Then

            OweMoney.Text = DT.Rows(0).Item("Owe_Money").ToString

        Else

            OweMoney.Text = 0
        End If

        IDENTITY_NO.Text = DT.Rows(0).Item("IDENTITY_NO").ToString
        IDENTITY_TYPE.SelectedIndex = DT.Rows(0).Item("IDENTITY_TYPE").ToString
        MOBILE_NO.Text = DT.Rows(0).Item("MOBILE_NO").ToString
        TEL.Text = DT.Rows(0).Item("TEL").ToString
        EMAIL.Text = DT.Rows(0).Item("EMAIL").ToString
        QQ.Text = DT.Rows(0).Item("QQ").ToString

        ' A value of "0" or an empty value means a solar birthday taken from BIRTHDAY_YEAR. Any
        ' other value means a lunar birthday read from Lunar_Calendar.
        If DT.Rows(0).Item("Calendar_Judgment").ToString = "0" Or DT.Rows(0).Item("Calendar_Judgment").ToString = "" Then

            yangli_1.Checked = True

            ComboBoxEx1.Enabled = False
            ComboBoxEx2.Enabled = False
            BIRTHDAY_YEAR.Enabled = True
            BIRTHDAY_YEAR.Text = DT.Rows(0).Item("BIRTHDAY_YEAR").ToString


        Else
            ' Setting Checked raises yingli_1_CheckedChanged, which resets both combos to index 0.
            ' The Text assignments that follow must therefore come after it.
            yingli_1.Checked = True

            ComboBoxEx1.Enabled = True
            ComboBoxEx2.Enabled = True
            BIRTHDAY_YEAR.Enabled = False

            ' This parses the month & "月" & day layout written on save. For "3月15", Mid(…,1,1)
            ' gives "3" and Mid(…,3,2) gives "15".
            ComboBoxEx1.Text = Mid(DT.Rows(0).Item("Lunar_Calendar"), 1, 1)
            ComboBoxEx2.Text = Mid(DT.Rows(0).Item("Lunar_Calendar"), 3, 2)
        End If

        COMPANY.Text = DT.Rows(0).Item("COMPANY").ToString
        ADDRESS.Text = DT.Rows(0).Item("ADDRESS").ToString
        VALIDITY_DATE.Text = DT.Rows(0).Item("VALIDITY_DATE").ToString
        memberID.Text = IDNo

        CUSTOM_C1.Text = DT.Rows(0).Item("CUSTOM_C1").ToString
        CUSTOM_C2.Text = DT.Rows(0).Item("CUSTOM_C2").ToString
        CUSTOM_C3.Text = DT.Rows(0).Item("CUSTOM_C3").ToString
        CUSTOM_C4.Text = DT.Rows(0).Item("CUSTOM_C4").ToString
        COMMENT.Text = DT.Rows(0).Item("COMMENT").ToString
        REG_DATE.Text = DT.Rows(0).Item("REG_DATE").ToString

        eventStatus = DT.Rows(0).Item("MEMBER_STATE").ToString

        eventName = ""
        ' Expiry is checked first, so an expired card shows 卡已过期 whatever its state. A state other
        ' than Y or L leaves the text blank.
        If CDate(DT.Rows(0).Item("VALIDITY_DATE")) > Now() Then
            If eventStatus = "Y" Then eventName = "有效"
            If eventStatus = "L" Then eventName = "挂失，卡锁定"
        Else
            eventName = "卡已过期"
        End If
        MEMBER_STATE.Text = eventName

        '可消费次数
        LEAVING_DEAL_TIMES.Items.Clear()

        AllCount = 0
        ' IDNo is converted to Integer for the call. Each entry is shown as "[product no]name
        ' count次", and Hashtable order is not sorted.
        For Each EventValue In GetLocalChargeCount(IDNo)
            LEAVING_DEAL_TIMES.Items.Add("[" & EventValue.key & "]" & GetFeileValue("PRODUCT_INFO", "PRODUCT_NAME", "PRODUCT_NO='" & EventValue.key & "'") & " " & EventValue.value & "次")
            AllCount = AllCount + EventValue.value
        Next

        ' The total line is added last and selected, so the closed combo displays the total.
        LEAVING_DEAL_TIMES.Items.Add("总次数：" & AllCount)
        LEAVING_DEAL_TIMES.SelectedIndex = LEAVING_DEAL_TIMES.Items.Count - 1

    End Sub

    '返回可消费的项目和数量的集合
    Function GetLocalChargeCount(ByVal MemberID As Integer) As Hashtable
        Dim mydb As New CallaFen.CallaFen(OleConn, "Charge_Count")
        Dim list As New Hashtable
        Dim DT As DataTable = mydb.Find("", " MEMBER_ID=" & MemberID, "")

        For Each dr As DataRow In DT.Rows
            ' Only the first row per PRODUCT_NO is kept and later duplicates are ignored. Their
            ' counts are not added together.
            If Not list.ContainsKey(dr("PRODUCT_NO")) Then
                list.Add(dr("PRODUCT_NO"), dr("LEAVING_DEAL_TIMES"))
            End If

        Next

        GetLocalChargeCount = list

        mydb = Nothing
    End Function

    '保存修改的资料
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If MEMBER_NAME.Text.Trim = "" Then
            MsgBox("    会员名称不能为空！   ", MsgBoxStyle.Information, "修改会员信息")
            MEMBER_NAME.Focus()
            Return
        End If
        ' Both checks run before any data is gathered, and each one returns with the focus on the
        ' field at fault.
        If MEMBER_PASSWORD.Text <> RMEMBER_PASSWORD.Text Then
            MsgBox("    密码输入不一致！   ", MsgBoxStyle.Information, "修改会员信息")
            MEMBER_PASSWORD.Focus()
            Return
        End If

        Dim ht As New Hashtable
        '将控件中的数据装入哈希表
        ht.Add("SEX", SEX.SelectedIndex)
        ht.Add("MEMBER_NAME", MEMBER_NAME.Text)
        ht.Add("Owe_Money", OweMoney.Text)
        ht.Add("MEMBER_PASSWORD", MEMBER_PASSWORD.Text)
        ht.Add("IDENTITY_NO", IDENTITY_NO.Text)
        ht.Add("IDENTITY_TYPE", IDENTITY_TYPE.SelectedIndex)
        ht.Add("MOBILE_NO", MOBILE_NO.Text)
        ht.Add("TEL", TEL.Text)
        ht.Add("EMAIL", EMAIL.Text)
        ht.Add("QQ", QQ.Text)

        ' If neither radio button is checked, none of the birthday keys are added to the table.
        If yangli_1.Checked = True Then
            ht.Add("Calendar_Judgment", "0")
            ht.Add("BIRTHDAY_YEAR", BIRTHDAY_YEAR.Value.ToString)

        ElseIf yingli_1.Checked = True Then
            ' In lunar mode, BIRTHDAY_YEAR is stored as today's date. Lunar_Calendar is written as
            ' month 月 day, which is the layout ShowMemeber parses.
            ht.Add("BIRTHDAY_YEAR", Now.Date)
            ht.Add("Calendar_Judgment", "1")
            ' SelectedItem must not be Nothing. yingli_1_CheckedChanged selects the first item
            ' when items exist.
            ht.Add("Lunar_Calendar", ComboBoxEx1.SelectedItem.ToString & "月" & ComboBoxEx2.SelectedItem.ToString)
        End If

        ht.Add("COMPANY", COMPANY.Text)
        ht.Add("ADDRESS", ADDRESS.Text)
        ht.Add("VALIDITY_DATE", VALIDITY_DATE.Value.ToString)
        ht.Add("CUSTOM_C1", CUSTOM_C1.Text)
        ht.Add("CUSTOM_C2", CUSTOM_C2.Text)
        ht.Add("CUSTOM_C3", CUSTOM_C3.Text)
        ht.Add("CUSTOM_C4", CUSTOM_C4.Text)
        ht.Add("COMMENT", COMMENT.Text)
        Dim err As String = ""

        ' The ID comes from the memberID text box that ShowMemeber filled, and is parsed again
        ' with Val.
        mydb.Update(ht, "Member_ID=" & CInt(Val(memberID.Text.Trim)))
        MK.UpdateSQL("Member", ht, "Member_ID=" & CInt(Val(memberID.Text.Trim)), "", True)
        MsgBox("    会员信息修改成功！", MsgBoxStyle.Information, "会员信息修改")
    End Sub


    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    Private Sub yangli_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yangli_1.CheckedChanged


        ComboBoxEx1.Enabled = False
        ComboBoxEx2.Enabled = False
        BIRTHDAY_YEAR.Enabled = True

    End Sub

    Private Sub yingli_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yingli_1.CheckedChanged

        ' CheckedChanged fires both when the button is checked and when it is unchecked, so the
        ' combos are reset to their first item on either change.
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
