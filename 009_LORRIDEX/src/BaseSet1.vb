Imports CallaFen

Public Class BaseSet1

    Dim mySQL1 As LanlaLinMySQlDb
    ''' <summary>
    ''' Built when the form is created, from the shared OleConn and the name "Sys_Info"; LoadData
    ''' reads through this object and SaveSet writes through it, so both work against the same
    ''' table.
    ''' </summary>
    Dim myab As New CallaFen.CallaFen(OleConn, "Sys_Info")
    ''' <summary>
    ''' Win32 AnimateWindow, used for the 200 ms fade-in in BaseSet_Load and the 100 ms fade-out
    ''' before closing; the AW_ constants below are its dwFlags bits and are combined with Or.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Const AW_HOR_POSITIVE = &H1 '自左向右显示窗口。该标志可以在滚动动画和滑动动画中使用。当使用AW_CENTER标志时，该标志被忽略。
    Const AW_HOR_NEGATIVE = &H2 '自右向左显示窗口。该标志可以在滚动动画和滑动动画中使用。当使用AW_CENTER标志时，该标志被忽略。
    Const AW_VER_POSITIVE = &H4 '自顶向下显示窗口。该标志可以在滚动动画和滑动动画中使用。当使用AW_CENTER标志时，该标志被忽略。
    Const AW_VER_NEGATIVE = &H8 '自下向上显示窗口。该标志可以在滚动动画和滑动动画中使用。当使用AW_CENTER标志时该标志被忽略。
    Const AW_CENTER = &H10 '若使用了AW_HIDE标志，则使窗口向内重叠；若未使用AW_HIDE标志，则使窗口向外扩展。
    Const AW_HIDE = &H10000 '隐蔽窗口。缺省则显示窗口。
    Const AW_ACTIVATE = &H20000 '激活窗口。在使用了AW_HIDE标志后，不可使用这个标志。
    Const AW_SLIDE = &H40000 '使用滑动类型动画效果。缺省则为滚动动画类型。当使用AW_CENTER标志时，这个标志就被忽略。
    Const AW_BLEND = &H80000 '使用淡入淡出效果。该标志可以在hwnd为顶层窗口的时候使用。

    Dim oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Drag state shared by the three PictureBox1 mouse handlers: MouseDown sets it and records the
    ''' click point, MouseMove moves the form only while it is True, and MouseUp clears it.
    ''' </summary>
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point

    Public Sub New()
        InitializeComponent()
        ' PictureBox1_MouseDown has no Handles clause, so this line is the only thing that
        ' connects it to the event.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Saving runs before the registration check, so the message below only reports the result.
        ' A code that is not empty and not 54 characters was already left out of the saved values
        ' by SaveSet.
        SaveSet()
        If Len(Trim(Reg_No.Text)) = 54 Then
            MsgBox("   数据修改成功！ ", MsgBoxStyle.Information, "基本信息设置")
        ElseIf Reg_No.Text.ToString = "" Then
            MsgBox("   数据修改成功！" & Chr(13) & "   您还没有输入注册码，如果没有注册码请登陆网址:www.vendor.example" & Chr(13) & "   与我们联系！         ", MsgBoxStyle.Information, "基本信息设置")
        Else
            MsgBox("   注册码错误,请输入正确的注册码！" & Chr(13) & "   如果您没有注册码请登陆网址:www.vendor.example与我们联系！         ", MsgBoxStyle.Information, "注册码错误！")
            Me.Reg_No.Focus()
            Exit Sub
        End If
    End Sub

    Sub LoadData()
        ' Only the first row is read. An empty table makes every Rows(0) access throw, and the
        ' exception is not caught here.
        Dim mydt As DataTable = myab.Find("", "", "")
        Me.BONUS_RATIO.Value = CInt(mydt.Rows(0)("BONUS_RATIO"))
        Me.BONUSTOMONEY_RATIO.Value = CDbl(mydt.Rows(0)("BONUSTOMONEY_RATIO"))
        Me.REPORT_TITLE.Text = mydt.Rows(0)("REPORT_TITLE").ToString
        Me.REPORT_TEL.Text = mydt.Rows(0)("REPORT_TEL").ToString
        Me.REPORT_ADDRESS.Text = mydt.Rows(0)("REPORT_ADDRESS").ToString
        Me.PRINT_REPORT_NUM.Value = CInt(mydt.Rows(0)("PRINT_REPORT_NUM"))

        ' An empty Redeem_Money would fail in CDbl, so an empty value is shown as 0.
        If Not mydt.Rows(0)("Redeem_Money").ToString = "" Then
            Me.jinfeizhuan.Value = CDbl(mydt.Rows(0)("Redeem_Money"))
        Else
            Me.jinfeizhuan.Value = 0
        End If
        Me.Reg_No.Text = mydt.Rows(0)("Reg_No").ToString
        '显示密码回答
        Try
            ' Me.Tag is indexed by late binding; if the tag is missing or has no ADMIN_ID, the
            ' exception is swallowed and both question fields stay as the designer left them.
            ' Non-admins see the question but not the answer.
            If Me.Tag("ADMIN_ID").ToString.ToLower.Trim = "admin" Then
                Me.tishi_wenti.Text = mydt.Rows(0)("Question_prompts").ToString
                Me.password_huida.Text = mydt.Rows(0)("Question_to_answer").ToString
            Else
                Me.tishi_wenti.Text = mydt.Rows(0)("Question_prompts").ToString
                Me.password_huida.Text = "没有权限查看！"
            End If
        Catch ex As Exception
        End Try
        '积分金额修改
        If mydt.Rows(0)("CAN_MODIFI_BONUS").ToString = "N" Then
            ' Any stored value other than "N", including an empty one, selects the "allowed"
            ' button, matching SaveSet, which writes "N" exactly when CAN_MODIFI_BONUS is
            ' unchecked.
            Me.CAN_MODIFI_BONUS1.Checked = True
        Else
            Me.CAN_MODIFI_BONUS.Checked = True
        End If
        '金额修改
        If mydt.Rows(0)("CAN_MODIFI_MONEY").ToString = "N" Then
            Me.CAN_MODIFI_MONEY1.Checked = True
        Else
            Me.CAN_MODIFI_MONEY.Checked = True
        End If

        '折扣金额修改
        If mydt.Rows(0)("CAN_MODIFI_DISCOUNT").ToString = "N" Then
            Me.CAN_MODIFI_DISCOUNT1.Checked = True
        Else
            Me.CAN_MODIFI_DISCOUNT.Checked = True
        End If
        '是否对会员刷卡服务进行自动预约?
        If mydt.Rows(0)("Member_Reservation").ToString = "Y" Then
            ' Each button is tested against its own letter. A value that is neither "Y" nor "N"
            ' therefore leaves both MemberAppointment buttons unchecked, unlike the CAN_MODIFI
            ' pairs above.
            Me.MemberAppointment.Checked = True
        Else
            Me.MemberAppointment.Checked = False
        End If
        If mydt.Rows(0)("Member_Reservation").ToString = "N" Then
            Me.MemberAppointment1.Checked = True
        Else
            Me.MemberAppointment1.Checked = False
        End If
        '针对不同打印机设置钱箱开关
        If mydt.Rows(0)("Openthebox").ToString = "Y" Then
            ' A three-way setting: "Y", "N" and "S" map to Openthebox1, 2 and 3, and any other
            ' value clears all three.
            Me.Openthebox1.Checked = True
        Else
            Me.Openthebox1.Checked = False
        End If
        If mydt.Rows(0)("Openthebox").ToString = "N" Then
            Me.Openthebox2.Checked = True
        Else
            Me.Openthebox2.Checked = False
        End If
        If mydt.Rows(0)("Openthebox").ToString = "S" Then
            Me.Openthebox3.Checked = True
        Else
            Me.Openthebox3.Checked = False
        End If

        '员特提成
        If mydt.Rows(0)("RechargeCommission").ToString = "Y" Then
            ' RadioButton1/2 carry RechargeCommission and RadioButton4/3 carry ServiceCommission.
            ' In both pairs the "Y" button is the one SaveSet reads.
            Me.RadioButton1.Checked = True
        Else
            Me.RadioButton1.Checked = False
        End If
        If mydt.Rows(0)("RechargeCommission").ToString = "N" Then
            Me.RadioButton2.Checked = True
        Else
            Me.RadioButton2.Checked = False
        End If

        If mydt.Rows(0)("ServiceCommission").ToString = "Y" Then
            Me.RadioButton4.Checked = True
        Else
            Me.RadioButton4.Checked = False
        End If
        '员特提成
        If mydt.Rows(0)("ServiceCommission").ToString = "N" Then
            Me.RadioButton3.Checked = True
        Else
            Me.RadioButton3.Checked = False
        End If
        '自动将商品加入到购买列表
        If mydt.Rows(0)("Automatic_Buy").ToString = "Y" Then
            Me.RadioButton5.Checked = True
        Else
            Me.RadioButton5.Checked = False
        End If
        If mydt.Rows(0)("Automatic_Buy").ToString = "N" Then
            Me.RadioButton6.Checked = True
        Else
            Me.RadioButton6.Checked = False
        End If
        ' RadioButton7 is "Y" and RadioButton8 is "N". SaveSet tests RadioButton8, so when neither
        ' button is checked the value is saved as "Y".
        If mydt.Rows(0)("Redeem_open").ToString = "Y" Then
            Me.RadioButton7.Checked = True
        Else
            Me.RadioButton7.Checked = False
        End If
        If mydt.Rows(0)("Redeem_open").ToString = "N" Then
            Me.RadioButton8.Checked = True
        Else
            Me.RadioButton8.Checked = False
        End If
        '是否支持查询会员跨店消费?
        If mydt.Rows(0)("Cross_Shop").ToString = "Y" Then
            Me.Cross_Shop1.Checked = True
        Else
            Me.Cross_Shop1.Checked = False
        End If

        If mydt.Rows(0)("Cross_Shop").ToString = "N" Then
            Me.Cross_Shop2.Checked = True
        Else
            Me.Cross_Shop2.Checked = False
        End If
        ' PAY_TYPE and CARD_TYPE only check a button on "1", "2" or "3" and never uncheck the
        ' others, so an unknown value leaves the designer's default selection.
        If mydt.Rows(0)("PAY_TYPE").ToString = "1" Then
            Me.PAY_TYPE.Checked = True
        End If
        If mydt.Rows(0)("PAY_TYPE").ToString = "2" Then
            Me.PAY_TYPE1.Checked = True
        End If
        If mydt.Rows(0)("PAY_TYPE").ToString = "3" Then
            Me.PAY_TYPE2.Checked = True
        End If
        If mydt.Rows(0)("CARD_TYPE").ToString = "1" Then
            Me.CARD_TYPE.Checked = True
        End If

        If mydt.Rows(0)("CARD_TYPE").ToString = "2" Then
            Me.CARD_TYPE1.Checked = True
        End If
        If mydt.Rows(0)("CARD_TYPE").ToString = "3" Then
            Me.CARD_TYPE2.Checked = True
        End If
    End Sub
    Sub SaveSet()

        ' Column name to value pairs, handed to myab.Update and then reused for the registration
        ' save. Hashtable.Add throws on a repeated key, so each column must be added at most once.
        Dim myhsa As New Hashtable
        Dim flag As Boolean = False
        myhsa.Add("BONUS_RATIO", Me.BONUS_RATIO.Value)
        myhsa.Add("BONUSTOMONEY_RATIO", Me.BONUSTOMONEY_RATIO.Value)
        myhsa.Add("REPORT_TITLE", Me.REPORT_TITLE.Text.ToString)
        myhsa.Add("Redeem_Money", Me.jinfeizhuan.Value)
        myhsa.Add("REPORT_TEL", Me.REPORT_TEL.Text.ToString)
        myhsa.Add("REPORT_ADDRESS", Me.REPORT_ADDRESS.Text.ToString)
        myhsa.Add("PRINT_REPORT_NUM", Me.PRINT_REPORT_NUM.Value)
        ' The code is saved when its trimmed length is 54 or the box is exactly empty. Text of
        ' spaces only fails both tests, because the empty test does not trim, and Reg_No is then
        ' omitted.
        If Len(Trim(Reg_No.Text)) = 54 Or Me.Reg_No.Text.ToString = "" Then
            myhsa.Add("Reg_No", Reg_No.Text.ToString)
        End If

        If CAN_MODIFI_BONUS.Checked Then
            myhsa.Add("CAN_MODIFI_BONUS", "Y")
        Else
            myhsa.Add("CAN_MODIFI_BONUS", "N")
        End If

        If CAN_MODIFI_MONEY.Checked Then
            myhsa.Add("CAN_MODIFI_MONEY", "Y")
        Else
            myhsa.Add("CAN_MODIFI_MONEY", "N")
        End If

        If RadioButton1.Checked Then
            myhsa.Add("RechargeCommission", "Y")
        Else
            myhsa.Add("RechargeCommission", "N")
        End If

        If RadioButton4.Checked Then
            myhsa.Add("ServiceCommission", "Y")
        Else
            myhsa.Add("ServiceCommission", "N")
        End If

        If CAN_MODIFI_DISCOUNT.Checked Then
            myhsa.Add("CAN_MODIFI_DISCOUNT", "Y")
        Else
            myhsa.Add("CAN_MODIFI_DISCOUNT", "N")
        End If
        '是否对会员刷卡服务进行自动预约
        If MemberAppointment.Checked Then
            myhsa.Add("Member_Reservation", "Y")
        Else
            myhsa.Add("Member_Reservation", "N")
        End If
        '自动将商品加入到购买列表
        If RadioButton5.Checked Then
            myhsa.Add("Automatic_Buy", "Y")
        Else
            myhsa.Add("Automatic_Buy", "N")
        End If
        '针对不同打印机设置钱箱开关
        If Openthebox1.Checked Then
            myhsa.Add("Openthebox", "Y")
        End If
        If Openthebox2.Checked Then
            myhsa.Add("Openthebox", "N")
        End If
        If Openthebox3.Checked Then
            myhsa.Add("Openthebox", "S")
        End If

        '是否开启会员积分转介绍功能？
        If RadioButton8.Checked Then
            myhsa.Add("Redeem_open", "N")
        Else
            myhsa.Add("Redeem_open", "Y")
        End If
        '是否支持查询会员跨店消费？
        If Cross_Shop1.Checked Then
            myhsa.Add("Cross_Shop", "Y")
        Else
            myhsa.Add("Cross_Shop", "N")
        End If
        If PAY_TYPE.Checked Then
            myhsa.Add("PAY_TYPE", "1")
        End If
        If PAY_TYPE1.Checked Then
            myhsa.Add("PAY_TYPE", "2")
        End If
        If PAY_TYPE2.Checked Then
            myhsa.Add("PAY_TYPE", "3")
        End If

        If CARD_TYPE.Checked Then
            myhsa.Add("CARD_TYPE", "1")
        End If

        If CARD_TYPE1.Checked Then
            myhsa.Add("CARD_TYPE", "2")
        End If
        If CARD_TYPE2.Checked Then
            myhsa.Add("CARD_TYPE", "3")
        End If
        '修改密码回答
        Try
            If Me.Tag("ADMIN_ID").ToString.ToLower.Trim = "admin" Then
                ' The question and answer are written only as a pair and only when both are
                ' non-empty after trimming, so clearing one field never blanks the stored values.
                If Not Me.tishi_wenti.Text.Trim = "" And Not Me.password_huida.Text.Trim = "" Then
                    myhsa.Add("Question_prompts", Me.tishi_wenti.Text.Trim)
                    myhsa.Add("Question_to_answer", Me.password_huida.Text.Trim)
                End If
            End If
        Catch ex As Exception
        End Try
        ' The second argument is passed as an empty string, the same way the empty arguments are
        ' passed to Find in LoadData.
        myab.Update(myhsa, "")
        '注册码信息保存
        Try
            ' The second save runs only for a non-empty 54-character code, and chaxun supplies the
            ' stored Reg_No. If the stored code matches, the row with that code is updated; if it
            ' differs, the same values plus Modify_Time are inserted. If the stored value is
            ' empty, nothing happens. Doubling single quotes keeps the code inside the SQL string
            ' literal.
            If Not Me.Reg_No.Text.Trim = "" And Len(Me.Reg_No.Text.Trim) = 54 Then
                Dim Macc As String = chaxun("Reg_No")
                If Not Macc = "" Then
                    If Macc = Me.Reg_No.Text.Trim Then
                        myhsa.Add("Modify_Time", Now.ToString)
                        UpdateSQL("SYS_INFO", myhsa, "Reg_No='" & Me.Reg_No.Text.Trim.Replace("'", "''") & "'", "", False)
                    Else
                        myhsa.Add("Modify_Time", Now.ToString)
                        AddSQL("SYS_INFO", myhsa, "")
                    End If
                End If

            End If
        Catch ex As Exception
        End Try

        myhsa = Nothing
    End Sub

    Private Sub BaseSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' OleConn is opened in BaseSet_Load and closed here when the form is disposed, so the
        ' connection stays open for the whole life of the form.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub BaseSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AW_ACTIVATE Or AW_BLEND is &HA0000: the window fades in over 200 ms and is activated.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        Try
            '限制操作
            If Not Me.Tag("ADMIN_ID").ToString.ToLower.Trim = "admin" Then
                Me.tishi_wenti.Enabled = False
                Me.password_huida.Enabled = False
            End If
        Catch ex As Exception

        End Try
        ' LoadData needs the open connection from the line above. jieduanxuanxian runs afterwards,
        ' so the loaded MemberAppointment values stay visible even when the buttons are then
        ' disabled.
        LoadData()
        jieduanxuanxian()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' AW_HIDE Or AW_BLEND fades the window out over 100 ms before Close disposes it, which
        ' closes the connection.
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim pointMovedTo As Point

        If (bFormDragging) Then

            pointMovedTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' The form's top-left is set to the cursor's screen point minus the original click
            ' offset, and minus the caption height plus the border height. Example: click at
            ' (10,5), cursor at screen (300,200), caption 23 and border 1 give a location of
            ' (290,171).
            pointMovedTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = pointMovedTo

        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp

        bFormDragging = False

    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 is shown while the pointer moves over it or over PictureBox4 and hidden when
        ' the pointer leaves PictureBox5. The close click is handled by both pictures.
        Me.PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        Me.PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        Me.PictureBox5.Visible = True
    End Sub

    Sub jieduanxuanxian()
        '--------------查询权限-----------------
        If gongnenquanxian("ZIDONYUYUE") Then
            Me.tishi.Visible = False
            '设置按钮可用
            Me.MemberAppointment.Enabled = True
            Me.MemberAppointment1.Enabled = True

        Else        '无功能执行
            Me.tishi.Visible = True
            '设置按钮不可用
            Me.MemberAppointment.Enabled = False
            Me.MemberAppointment1.Enabled = False

        End If
    End Sub
End Class
