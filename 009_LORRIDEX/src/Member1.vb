''' <summary>
''' Member maintenance window. A member chosen in the embedded Consume_Search1 control is stored in
''' CurrMember and shown by ShowMemeber, and the edit, delete, report-loss, restore and change-card
''' handlers all act on that row's MEMBER_ID. Each write goes through the form-level mydb bound to
''' the MEMBER table, then repeats through UpdateSQL or DeleteSQL with the same change set and
''' condition. CurrMember must be set before ShowMemeber runs, because GetMemberStat reads the
''' validity date from it rather than from its argument. The window fades in and out with
''' AnimateWindow, is dragged by PictureBox1, opens OleConn on load and closes it on dispose.
''' </summary>
Public Class Member1
    ''' <summary>
    ''' Shared by the edit, delete, lock and change-card handlers; ClearData builds its own local
    ''' instance for each table instead.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(OleConn, "MEMBER")
    ''' <summary>
    ''' Stays Nothing until the first accepted SelectMember event, and the four buttons are enabled
    ''' there so their handlers find a row.
    ''' </summary>
    Private CurrMember As DataRow '当前显示会员的数据记录
    ''' <summary>
    ''' Declared WithEvents so its ChangeMemberNo event reaches myChangeNo_ChangeMemberNo; the same
    ''' instance is reused for every card change.
    ''' </summary>
    Private WithEvents myChangeNo As New ChangeMemberNo

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired by hand because its handler below has no Handles clause, while
        ' MouseMove and MouseUp use Handles.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Pairs with the Open in the Load handler, so the shared connection is released when this
        ' window goes away.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms. AW_ACTIVATE + AW_BLEND gives &HA0000 because the flags
        ' are distinct bits, so + acts as Or.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE + AW_BLEND)

        Me.UpdateStyles()
        Me.Show()
        ' Opened only when closed, since Open on a connection that is already open throws.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        Load_MEMBER_GRADE(MEMBER_GRADE_ID)
    End Sub

    ''' <summary>
    ''' Selects the first grade item whose Tag entry MEMBER_GRADE_ID equals the id. With no match
    ''' the current selection is left as it was.
    ''' </summary>
    Public Sub Set_MEMBER_GRADE(ByVal GRADE_ID As Integer)
        Dim TmpItem As DevComponents.Editors.ComboItem
        For Each TmpItem In MEMBER_GRADE_ID.Items
            If TmpItem.Tag("MEMBER_GRADE_ID") = GRADE_ID Then
                MEMBER_GRADE_ID.SelectedItem = TmpItem
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses CurrMember's VALIDITY_DATE, not a passed row. While that date is in the future, Y maps
    ''' to valid, L maps to reported lost with the card locked, and any other code maps to an empty
    ''' string. A date at or before now yields card expired whatever the state.
    ''' </summary>
    Public Function GetMemberStat(ByVal MemberStatID As String) As String
        GetMemberStat = ""
        If CDate(CurrMember("VALIDITY_DATE")) > Now Then
            If MemberStatID = "Y" Then
                GetMemberStat = "有效"
            End If
            If MemberStatID = "L" Then
                GetMemberStat = "挂失，卡锁定"
            End If
        Else
            GetMemberStat = "卡已过期"
        End If
    End Function

    ''' <summary>
    ''' Copies a member row into the form. Null BONUS or BALANCE and empty Owe_Money show as 0.
    ''' ChargeCount maps product-number keys to the counts listed below.
    ''' </summary>
    Public Sub ShowMemeber(ByVal MemberInfo As DataRow, ByVal ChargeCount As Hashtable)
        MEMBER_NO.Text = MemberInfo("MEMBER_NO")

        If Not (IsDBNull(MemberInfo("BONUS"))) Then BONUS.Text = MemberInfo("BONUS") Else BONUS.Text = 0
        '--------------
        Set_MEMBER_GRADE(MemberInfo("MEMBER_GRADE_ID"))
        '-------------
        If Not (IsDBNull(MemberInfo("BALANCE"))) Then BALANCE.Text = MemberInfo("BALANCE") Else BALANCE.Text = 0
        ' The stored value is converted implicitly to an integer index, so it must be a valid
        ' position in SEX's list; IDENTITY_TYPE works the same way.
        SEX.SelectedIndex = MemberInfo("SEX").ToString
        MEMBER_NAME.Text = MemberInfo("MEMBER_NAME").ToString
        If Not (IsDBNull(MemberInfo("MEMBER_PASSWORD"))) Then MEMBER_PASSWORD.Text = MemberInfo("MEMBER_PASSWORD") Else MEMBER_PASSWORD.Text = ""
        RMEMBER_PASSWORD.Text = MemberInfo("MEMBER_PASSWORD").ToString
        If MemberInfo("Owe_Money").ToString <> "" Then
            OweMoney.Text = MemberInfo("Owe_Money").ToString
        Else
            OweMoney.Text = 0
        End If
        IDENTITY_NO.Text = MemberInfo("IDENTITY_NO").ToString
        IDENTITY_TYPE.SelectedIndex = MemberInfo("IDENTITY_TYPE").ToString
        MOBILE_NO.Text = MemberInfo("MOBILE_NO").ToString
        TEL.Text = MemberInfo("TEL").ToString
        EMAIL.Text = MemberInfo("EMAIL").ToString
        QQ.Text = MemberInfo("QQ").ToString

        ' Zero or empty means solar calendar; any other value means lunar.
        If MemberInfo("Calendar_Judgment").ToString = "0" Or MemberInfo("Calendar_Judgment").ToString = "" Then '阳历
            yangli_1.Checked = True
            ComboBoxEx1.Enabled = False
            ComboBoxEx2.Enabled = False
            BIRTHDAY_YEAR.Enabled = True
            BIRTHDAY_YEAR.Text = MemberInfo("BIRTHDAY_YEAR")
        Else '阴历
            ' Checked is set before the combo Text, so the reset in yingli_1_CheckedChanged, which
            ' selects the first items, runs first and does not overwrite the loaded month and day.
            yingli_1.Checked = True '阴历
            ComboBoxEx1.Enabled = True
            ComboBoxEx2.Enabled = True
            BIRTHDAY_YEAR.Enabled = False
            ' Lunar_Calendar is saved as month + 月 + day. For 5月12 the first character gives the
            ' month 5, and characters three and four give the day 12.
            ComboBoxEx1.Text = Mid(MemberInfo("Lunar_Calendar"), 1, 1)
            ComboBoxEx2.Text = Mid(MemberInfo("Lunar_Calendar"), 3, 2)
        End If
        COMPANY.Text = MemberInfo("COMPANY").ToString
        ADDRESS.Text = MemberInfo("ADDRESS").ToString
        VALIDITY_DATE.Text = MemberInfo("VALIDITY_DATE")

        CUSTOM_C1.Text = MemberInfo("CUSTOM_C1").ToString
        CUSTOM_C2.Text = MemberInfo("CUSTOM_C2").ToString
        CUSTOM_C3.Text = MemberInfo("CUSTOM_C3").ToString
        CUSTOM_C4.Text = MemberInfo("CUSTOM_C4").ToString
        COMMENT.Text = MemberInfo("COMMENT").ToString
        REG_DATE.Text = MemberInfo("REG_DATE").ToString

        ' CurrMember must already hold this row, because GetMemberStat takes the validity date
        ' from it.
        MEMBER_STATE.Text = GetMemberStat(MemberInfo("MEMBER_STATE").ToString)
        '会员消费限制
        LEAVING_DEAL_TIMES.Items.Clear()
        Dim tmpval As Object
        Dim Sumv As Integer = 0
        ' Each entry becomes a line like [key] name N次, with the name looked up by product number
        ' and quotes doubled for the SQL literal. For counts 3 and 2 the final line reads 总次数：5,
        ' and that line is left selected.
        For Each tmpval In ChargeCount
            LEAVING_DEAL_TIMES.Items.Add("[" & tmpval.key & "]" & MK.GetFeileValue("PRODUCT_INFO", "PRODUCT_NAME", "PRODUCT_NO='" & CStr(tmpval.key).Replace("'", "''") & "'") & " " & tmpval.value & "次")
            Sumv = Sumv + tmpval.value
        Next
        LEAVING_DEAL_TIMES.Items.Add("总次数：" & Sumv)
        LEAVING_DEAL_TIMES.SelectedIndex = LEAVING_DEAL_TIMES.Items.Count - 1
    End Sub

    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember
        ' Cross-store cards are rejected before CurrMember changes, so the previously shown member
        ' stays the target of the buttons.
        If MemberType = "跨店会员" Then
            MsgBox("是跨店卡，请在发卡店进行会员资料管理！", MsgBoxStyle.Information, "会员管理")
            Exit Sub
        End If
        CurrMember = Member '设置显示会员的数据
        ShowMemeber(Member, ChargeCount)
        ' Enabled once CurrMember holds a row, because each of their handlers reads it.
        ButtonX1.Enabled = True
        ButtonX2.Enabled = True
        ButtonX3.Enabled = True
        ButtonX4.Enabled = True
    End Sub

    ''' <summary>
    ''' True when the MEMBER table already has a row with this number. Single quotes are doubled so
    ''' the number stays one SQL string literal.
    ''' </summary>
    Public Function isMemberNo(ByVal MemberNo As String) As Boolean
        isMemberNo = False

        Dim dt As New DataTable
        dt = mydb.Find("", "MEMBER_NO='" & MemberNo.Replace("'", "''") & "'", "")
        If dt.Rows.Count > 0 Then isMemberNo = True
    End Function

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Both checks run before the change set is built, so a failed check writes nothing.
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
        Dim m As New Hashtable
        ' Needs a selected grade item, whose Tag supplies the id to store.
        m.Add("MEMBER_GRADE_ID", MEMBER_GRADE_ID.SelectedItem.tag("MEMBER_GRADE_ID").ToString)
        m.Add("SEX", SEX.SelectedIndex)
        m.Add("MEMBER_NAME", MEMBER_NAME.Text)
        ' Owe_Money is written only when the stored value is empty, so an existing amount is not
        ' replaced from this form.
        If CurrMember("Owe_Money").ToString = "" Then
            m.Add("Owe_Money", OweMoney.Text)
        End If
        m.Add("MEMBER_PASSWORD", MEMBER_PASSWORD.Text)
        m.Add("IDENTITY_NO", IDENTITY_NO.Text)
        m.Add("IDENTITY_TYPE", IDENTITY_TYPE.SelectedIndex)
        m.Add("MOBILE_NO", MOBILE_NO.Text)
        m.Add("TEL", TEL.Text)
        m.Add("EMAIL", EMAIL.Text)
        m.Add("QQ", QQ.Text)
        If yangli_1.Checked = True Then '阳历
            m.Add("Calendar_Judgment", "0")
            m.Add("BIRTHDAY_YEAR", BIRTHDAY_YEAR.Value.ToString)
        ElseIf yingli_1.Checked = True Then '阴历
            ' For lunar birthdays the year column receives today's date. The month and day go into
            ' Lunar_Calendar as month + 月 + day, the format ShowMemeber splits.
            m.Add("BIRTHDAY_YEAR", Now.Date)
            m.Add("Calendar_Judgment", "1")
            m.Add("Lunar_Calendar", ComboBoxEx1.SelectedItem.ToString + "月" + ComboBoxEx2.SelectedItem.ToString)
        End If
        m.Add("COMPANY", COMPANY.Text)
        m.Add("ADDRESS", ADDRESS.Text)
        m.Add("VALIDITY_DATE", VALIDITY_DATE.Value.ToString)
        m.Add("CUSTOM_C1", CUSTOM_C1.Text)
        m.Add("CUSTOM_C2", CUSTOM_C2.Text)
        m.Add("CUSTOM_C3", CUSTOM_C3.Text)
        m.Add("CUSTOM_C4", CUSTOM_C4.Text)
        m.Add("COMMENT", COMMENT.Text)

        ' The same change set and condition go to mydb and then to UpdateSQL. MEMBER_ID is
        ' concatenated unquoted, as a number.
        mydb.Update(m, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
        UpdateSQL("Member", m, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", True)

        MsgBox("    会员卡号(" & MEMBER_NO.Text & ")修改成功！" & vbCrLf & vbCrLf & "    点击OK后，可以继续修改会员！   ", MsgBoxStyle.Information, "会员管理")
        Consume_Search1.Rselect()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If MsgBox("    会员[" & MEMBER_NO.Text & "]所有信息将被删除，是否要执行删除操作？   ", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "会员管理") = MsgBoxResult.Yes Then
            ' Removes the member row first, then rows in four history tables through ClearData.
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
    ''' Builds a short-lived CallaFen for the named table on the shared OleConn, then passes the
    ''' same condition to DeleteSQL.
    ''' </summary>
    Public Sub ClearData(ByVal SysName As String, ByVal strWhere As String)
        Dim mydb As New CallaFen.CallaFen(OleConn, SysName)
        mydb.Delete(strWhere)
        DeleteSQL(SysName, strWhere, "")
        mydb = Nothing
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Does nothing if the member is already reported lost. ButtonItem1 is the reverse and
        ' exits when the state is already Y.
        If CurrMember("MEMBER_STATE") = "L" Then Exit Sub
        If MsgBox("    确定要挂失会员[" & MEMBER_NO.Text & "]吗？   ", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "会员管理") = MsgBoxResult.Yes Then
            LockMember("L")
            MsgBox("    会员[" & MEMBER_NO.Text & "]挂失成功！   ", MsgBoxStyle.Information, "会员管理")
            Consume_Search1.Rselect()
        End If
    End Sub

    ''' <summary>
    ''' Writes only MEMBER_STATE, which is Y or L as called here, through mydb and UpdateSQL;
    ''' GetMemberStat maps these codes for display.
    ''' </summary>
    Public Sub LockMember(ByVal MEMBERSTATE As String)
        Dim m As Hashtable
        m = New Hashtable
        m.Add("MEMBER_STATE", MEMBERSTATE)
        mydb.Update(m, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
        UpdateSQL("Member", m, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", True)
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        If CurrMember("MEMBER_STATE") = "Y" Then Exit Sub
        If MsgBox("    确定要对会员[" & MEMBER_NO.Text & "]做取消挂失操作吗？   ", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "会员管理") = MsgBoxResult.Yes Then
            LockMember("Y")
            MsgBox("    会员[" & MEMBER_NO.Text & "]取消挂失成功！   ", MsgBoxStyle.Information, "会员管理")
            Consume_Search1.Rselect()
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Passes the current row to the change-card form. The new number comes back through its
        ' ChangeMemberNo event.
        myChangeNo.ShowForm(CurrMember)
    End Sub

    Private Sub myChangeNo_ChangeMemberNo(ByVal NewMemberNo As String) Handles myChangeNo.ChangeMemberNo
        ' Blank and duplicate numbers are rejected before any write, and the change-card form
        ' stays open so the user can retry.
        If NewMemberNo.Trim = "" Then
            MsgBox("    会员卡号不能为空，请输入卡号！   ", MsgBoxStyle.Information, "会员换卡")
            Exit Sub
        End If
        If isMemberNo(NewMemberNo) Then
            MsgBox("    会员卡号重复，请重新输入！   ", MsgBoxStyle.Information, "会员换卡")
            Exit Sub
        End If
        Dim m As Hashtable
        m = New Hashtable
        m.Add("MEMBER_NO", NewMemberNo)
        mydb.Update(m, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
        UpdateSQL("MEMBER", m, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", True)
        MsgBox("    会员换卡成功！新会员卡号为：" & NewMemberNo & "     ", MsgBoxStyle.Information, "会员换卡")
        myChangeNo.Close()
        ' Found again by its new number: the list's old position may now hold another member.
        Consume_Search1.MemberNoOrName.Text = NewMemberNo
        Consume_Search1.ButtonX1.PerformClick()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Fades out over 100 ms with AW_HIDE + AW_BLEND before closing.
        AnimateWindow(Me.Handle, 100, AW_HIDE + AW_BLEND)
        Me.Close()
    End Sub
#Region "窗体拖动"
    Dim oOriginalRegion As Region = Nothing
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point
    ''' <summary>
    ''' While dragging, the form moves so the grabbed point stays under the cursor, less the caption
    ''' and border heights. For example, a click at (10,5) with caption height 23 and border height
    ''' 1 places the form 10 left of and 29 above the cursor's screen point.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The click position is kept so each MouseMove can offset the form by it.
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    ''' <summary>
    ''' PictureBox5 is shown while the pointer is over PictureBox4 or PictureBox5 and hidden when it
    ''' leaves PictureBox5; clicking either one closes the form.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

#End Region

    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

#Region "常量值定义"
    ''' <summary>
    ''' Window animation flags for AnimateWindow. Only AW_HIDE, AW_ACTIVATE and AW_BLEND are used in
    ''' this class.
    ''' </summary>
    Const AW_HOR_POSITIVE As Int32 = &H1
    Const AW_HOR_NEGATIVE As Int32 = &H2
    Const AW_VER_POSITIVE As Int32 = &H4
    Const AW_VER_NEGATIVE As Int32 = &H8
    Const AW_CENTER As Int32 = &H10
    Const AW_HIDE As Int32 = &H10000
    Const AW_ACTIVATE As Int32 = &H20000
    Const AW_SLIDE As Int32 = &H40000
    Const AW_BLEND As Int32 = &H80000
#End Region

    ''' <summary>
    ''' Raises Opacity from 0 to 1 in 0.02 steps, about 51 steps, pumping messages and sleeping 5 ms
    ''' each. Opacity is set to 1.0 afterwards because the floating-point step can stop just short
    ''' of 1.
    ''' </summary>
    Public Sub xiaogou()
        Dim i As Double = 0.0
        For i = 0.0 To 1.0 Step 0.02
            '窗体的透明度，淡入淡出 
            Opacity = i
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
        Opacity = 1.0
    End Sub

    ''' <summary>
    ''' Choosing solar disables the lunar month and day pickers and enables the year picker.
    ''' </summary>
    Private Sub yangli_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yangli_1.CheckedChanged
        ComboBoxEx1.Enabled = False
        ComboBoxEx2.Enabled = False
        BIRTHDAY_YEAR.Enabled = True
    End Sub

    Private Sub yingli_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yingli_1.CheckedChanged
        ' Both lunar pickers are reset to their first entry when they have any items, before being
        ' enabled.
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
