Imports LORRIDEX.MK
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class AddMember1
    ''' <summary>
    ''' Data-access object for the MEMBER table over the shared OleConn; isMemberNo and
    ''' ButtonX1_Click use it to look up and insert members.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(OleConn, "MEMBER")
    ''' <summary>
    ''' System settings row, read once when the form is built; it supplies the print copy count and
    ''' the receipt footer and title.
    ''' </summary>
    Private SysInfo As DataRow = loadSysInfo()
    ''' <summary>
    ''' Operator name, empty until caozuoyuan is called; it is printed on the receipt, passed to the
    ''' SMS senders and checked for admin rights in ButtonX2_Click.
    ''' </summary>
    Private caozuoyuan1 As String = ""
    ''' <summary>
    ''' Registration time of the last saved member, kept so the receipt shows the same time that was
    ''' written to REG_DATE.
    ''' </summary>
    Private RegDate As Date = Now

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here by hand rather than with Handles; it starts the drag that
        ' PictureBox1_MouseMove carries out.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    ''' <summary>
    ''' Win32 window animation; the AW_ flags below are combined with Or, for example AW_ACTIVATE Or
    ''' AW_BLEND fades the window in.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000
    Private f As Windows.Forms.Form
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closes the shared connection when the form goes away; the Load handler reopens it if it
        ' finds it closed.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms before the form is filled.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        Application.DoEvents()
        Me.Show()
        MEMBER_NO.Focus()
        If OleConn.State = ConnectionState.Closed Then '如果是关闭状态
            OleConn.Open() '则打开 
        End If
        MK.Load_MEMBER_GRADE(MEMBER_GRADE_ID)


        ' Defaults to the third sex entry and the first identity type; both are stored later as
        ' their index numbers.
        SEX.SelectedIndex = 2
        IDENTITY_TYPE.SelectedIndex = 0
        ' New cards are valid for one year from today by default; ClearFrom resets it the same
        ' way.
        VALIDITY_DATE.Value = Now.AddYears(1)
        Dim ps As New System.Drawing.Printing.PrinterSettings
        ps.Collate = True '逐份打印
        ' Copy count comes from PRINT_REPORT_NUM, and Collate prints each receipt copy whole.
        ps.Copies = SysInfo("PRINT_REPORT_NUM")
        PrintDocument1.PrinterSettings = ps
        ' Select the first lunar month and day only when the lists have items, so an empty list
        ' does not fail.
        If ComboBoxEx1.Items.Count > 0 Then
            ComboBoxEx1.SelectedIndex = 0
        End If
        If ComboBoxEx2.Items.Count > 0 Then
            ComboBoxEx2.SelectedIndex = 0
        End If
        ' The solar birthday is the default, so the lunar pickers start disabled.
        ComboBoxEx1.Enabled = False
        ComboBoxEx2.Enabled = False
        yangli_1.Checked = True
        BIRTHDAY_YEAR.Enabled = True
    End Sub
    Public Sub caozuoyuan(ByVal czy As String)
        caozuoyuan1 = czy
    End Sub
    Public Function isMemberNo(ByVal MemberNo As String) As Boolean
        isMemberNo = False
        Dim mydt As New DataTable
        ' Single quotes in the card number are doubled so the filter stays a valid string literal;
        ' any matching row means the number is taken.
        mydt = mydb.Find("", "MEMBER_NO='" & MemberNo.Replace("'", "''") & "'", "")
        If mydt.Rows.Count > 0 Then
            isMemberNo = True
        End If
    End Function

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Normalizes the card number through ClearMark and turns full-width characters into
        ' half-width ones, so that duplicate checks and storage use one form.
        MEMBER_NO.Text = StrConv(ClearMark(MEMBER_NO.Text), VbStrConv.Narrow, 0)
        ' Checks run in order: empty card, duplicate card, empty name, then mismatched passwords;
        ' the first failure shows a message and saves nothing.
        If MEMBER_NO.Text.Trim = "" Then MsgBox("    会员卡号不能为空，请输入卡号！   ", MsgBoxStyle.Information, "新建会员") : Exit Sub
        If isMemberNo(MEMBER_NO.Text) Then MsgBox("    会员卡号重复，请重新输入！   ", MsgBoxStyle.Information, "新建会员") : Exit Sub
        If MEMBER_NAME.Text.Trim = "" Then MsgBox("    会员姓名不能为空！   ", MsgBoxStyle.Information, "新建会员") : Exit Sub
        If MEMBER_PASSWORD.Text <> RMEMBER_PASSWORD.Text Then MsgBox("    密码输入不一致！   ", MsgBoxStyle.Information, "新建会员") : Exit Sub
        ' Captured before the insert so REG_DATE and the printed receipt agree.
        RegDate = Now
        Dim SQLdata As New Hashtable()
        SQLdata.Add("MEMBER_NO", StrConv(MEMBER_NO.Text, VbStrConv.Narrow, 0))
        SQLdata.Add("BONUS", BONUS.Text)
        ' The grade id is read from the selected item's Tag; this fails if no grade is selected.
        SQLdata.Add("MEMBER_GRADE_ID", MEMBER_GRADE_ID.SelectedItem.tag("MEMBER_GRADE_ID").ToString)
        SQLdata.Add("LEAVING_DEAL_TIMES", LEAVING_DEAL_TIMES.Text)
        SQLdata.Add("BALANCE", BALANCE.Text)
        SQLdata.Add("Owe_Money", Owe_Money.Text)
        SQLdata.Add("SEX", SEX.SelectedIndex)
        SQLdata.Add("MEMBER_NAME", MEMBER_NAME.Text)
        SQLdata.Add("MEMBER_PASSWORD", MEMBER_PASSWORD.Text)
        SQLdata.Add("IDENTITY_NO", IDENTITY_NO.Text)
        SQLdata.Add("IDENTITY_TYPE", IDENTITY_TYPE.SelectedIndex)
        SQLdata.Add("MOBILE_NO", StrConv(MOBILE_NO.Text, VbStrConv.Narrow, 0))
        SQLdata.Add("TEL", StrConv(TEL.Text, VbStrConv.Narrow, 0))
        SQLdata.Add("EMAIL", EMAIL.Text)
        SQLdata.Add("QQ", QQ.Text)
        ' A solar birthday stores the picked date with Calendar_Judgment 0; a lunar one stores
        ' today's date in BIRTHDAY_YEAR, flag 1, and text such as month & "月" & day.
        If yangli_1.Checked = True Then
            SQLdata.Add("Calendar_Judgment", "0")
            SQLdata.Add("BIRTHDAY_YEAR", BIRTHDAY_YEAR.Value.ToString)
        ElseIf yingli_1.Checked = True Then
            SQLdata.Add("BIRTHDAY_YEAR", Now.Date)
            SQLdata.Add("Calendar_Judgment", "1")
            SQLdata.Add("Lunar_Calendar", ComboBoxEx1.SelectedItem.ToString() & "月" & ComboBoxEx2.SelectedItem.ToString())
        End If


        SQLdata.Add("COMPANY", COMPANY.Text)
        SQLdata.Add("ADDRESS", ADDRESS.Text)
        SQLdata.Add("VALIDITY_DATE", VALIDITY_DATE.Value.ToString)
        SQLdata.Add("CUSTOM_C1", CUSTOM_C1.Text)
        SQLdata.Add("CUSTOM_C2", CUSTOM_C2.Text)
        SQLdata.Add("CUSTOM_C3", CUSTOM_C3.Text)
        SQLdata.Add("CUSTOM_C4", CUSTOM_C4.Text)
        SQLdata.Add("COMMENT", COMMENT.Text)
        SQLdata.Add("REG_DATE", RegDate.ToString)
        SQLdata.Add("MEMBER_STATE", "Y")

        ' Inserts the member; MEMBER_ID is not known until this row exists.
        mydb.Add(SQLdata)

        ' Looks up the new MEMBER_ID by card number and adds it to the same hashtable before it
        ' goes to AddSQL; Hashtable.Add throws if the key is already present.
        SQLdata.Add("MEMBER_ID", GetFeileValue("MEMBER", "MEMBER_ID", "MEMBER_NO='" & MEMBER_NO.Text.Replace("'", "''") & "'"))
        AddSQL("MEMBER", SQLdata, "")

        MsgBox("    会员卡号(" + MEMBER_NO.Text + ")新建成功！" & vbCrLf & vbCrLf & "    点击【确定】后，可以继续新建会员！   ", MsgBoxStyle.Information, "新建会员")

        ' Printing happens before ClearFrom, because PrintPage reads the still-filled text boxes;
        ' a print failure only shows a message, and the member stays saved.
        If CheckPrint.Checked = True Then
            Try
                PrintDocument1.Print()
            Catch ex As Exception
                MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "新建会员")
            End Try
        End If
        Dim duanxinglr As String
        ' The welcome SMS, with card number and password, goes out only when IS_SEND_NEWMEMBER_SMS
        ' is "Y".
        If MK.loadSysInfo()("IS_SEND_NEWMEMBER_SMS") = "Y" Then '开关开启才发送
            duanxinglr = MEMBER_NAME.Text + "：您好！欢迎您的惠顾，您的卡号是：" + MEMBER_NO.Text.Trim + "  密码是：" + MEMBER_PASSWORD.Text + "   " + MK.loadSysInfo()("SMS_SEND_NAME").ToString
            ' Platform "1" or blank sends through Cmsm on a new thread so the form stays
            ' responsive; platform "2" sends through bayouduanxing on the UI thread; any other
            ' value sends nothing.
            If MK.loadSysInfo()("SMS_Platform").ToString = "1" Or MK.loadSysInfo()("SMS_Platform").ToString = "" Then
                Dim csms As Cmsm = New Cmsm(MK.loadSysInfo()("SMS_ACCOUT").ToString, MK.loadSysInfo()("SMS_PASSWORD").ToString, MOBILE_NO.Text, duanxinglr, "新建会员提示短信", caozuoyuan1)
                Dim thd As New System.Threading.Thread(AddressOf csms.Send)
                thd.Start()
            ElseIf MK.loadSysInfo()("SMS_Platform").ToString = "2" Then
                Dim bayouduanxing1 As New bayouduanxing
                bayouduanxing1.duanxinglr(MOBILE_NO.Text, duanxinglr, "新建会员提示短信", caozuoyuan1)
                bayouduanxing1.bayoudx(MK.loadSysInfo()("SMS_ACCOUT").ToString, MK.loadSysInfo()("SMS_PASSWORD").ToString, duanxinglr, MOBILE_NO.Text, "N")
            End If
        End If
        ' Only the entry fields are reset; grade, sex, identity type, birthday choice and the
        ' lunar pickers keep their values for the next member.
        ClearFrom()
    End Sub
    Public Sub ClearFrom()
        MEMBER_NO.Text = ""
        ' Numeric fields are set to 0 rather than empty text, since their text is saved as-is by
        ' ButtonX1_Click.
        BONUS.Text = 0
        BALANCE.Text = 0
        LEAVING_DEAL_TIMES.Text = 0
        Owe_Money.Text = 0

        MEMBER_NAME.Text = ""
        MEMBER_PASSWORD.Text = ""
        RMEMBER_PASSWORD.Text = ""
        IDENTITY_NO.Text = ""
        MOBILE_NO.Text = ""
        TEL.Text = ""
        EMAIL.Text = ""
        QQ.Text = ""

        ADDRESS.Text = ""
        COMPANY.Text = ""
        VALIDITY_DATE.Value = Now.AddYears(1)
        CUSTOM_C1.Text = ""
        CUSTOM_C2.Text = ""
        CUSTOM_C3.Text = ""
        CUSTOM_C4.Text = ""
        COMMENT.Text = ""
    End Sub

    Private Sub MEMBER_GRADE_ID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEMBER_GRADE_ID.SelectedIndexChanged
        ' The grade's discount is a fraction shown in tenths, so 0.85 shows "8.5折"; exactly 1
        ' shows "不打折".
        Dim DISCOUNT_PERCENT As Double = MEMBER_GRADE_ID.SelectedItem.tag("DISCOUNT_PERCENT")
        If DISCOUNT_PERCENT = 1 Then
            Msg.Text = "不打折"
        Else
            Msg.Text = (DISCOUNT_PERCENT * 10).ToString + "折"
        End If
    End Sub
    '打印小票
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim PrintStr As String = "         欢迎光临" + vbCrLf
        PrintStr += "   以下是您的注册会员信息！ " + vbCrLf
        PrintStr += "=============================" + vbCrLf
        PrintStr += "卡号：" + MEMBER_NO.Text + vbCrLf
        PrintStr += "姓名：" + MEMBER_NAME.Text + vbCrLf
        PrintStr += "类型：" + MEMBER_GRADE_ID.Text + vbCrLf
        PrintStr += "存款：" + BALANCE.Text + vbCrLf
        PrintStr += "存次数：" + LEAVING_DEAL_TIMES.Text + vbCrLf
        PrintStr += "操作员：" + caozuoyuan1 + vbCrLf
        PrintStr += "建卡时间：" + RegDate.ToString + vbCrLf
        PrintStr += "=============================" + vbCrLf
        PrintStr += "        感谢您的惠顾！     " + vbCrLf
        PrintStr = PrintStr + "服务热线：" & SysInfo("REPORT_TEL") & vbCrLf
        PrintStr = PrintStr + "地址：" & SysInfo("REPORT_ADDRESS") & vbCrLf
        PrintStr += vbCrLf
        PrintStr += vbCrLf
        PrintStr += vbCrLf
        PrintStr += "------------------------------" + vbCrLf

        ' The report title is printed with 14 and at 10,10; the body follows at 10,40 with 10, so
        ' it sits below the title.
        PrintString(SysInfo("REPORT_TITLE"), 14, 10, 10, e)

        PrintString(PrintStr, 10, 10, 40, e)
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Only the operator named admin, ignoring case and surrounding spaces, may import members
        ' from a file.
        If caozuoyuan1.ToLower.Trim <> "admin" Then
            MsgBox("    对不起!您不是[admin]帐户不能使用该功能！   ", MsgBoxStyle.Information, "错误提醒")
            Exit Sub
        End If
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim f As New ImportsMember
            ' The chosen file path is handed to the import form, which is shown modally.
            f.FileName = OpenFileDialog1.FileName
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The two radio handlers switch input between the solar date picker and the lunar month/day
    ''' lists, so only the active calendar can be edited.
    ''' </summary>
    Private Sub yangli_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yangli_1.CheckedChanged
        ComboBoxEx1.Enabled = False
        ComboBoxEx2.Enabled = False
        BIRTHDAY_YEAR.Enabled = True
    End Sub

    Private Sub yingli_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yingli_1.CheckedChanged
        ComboBoxEx1.Enabled = True
        ComboBoxEx2.Enabled = True
        BIRTHDAY_YEAR.Enabled = False
    End Sub
    Private Sub chuangxiaogou()
        ' Fades the form in from transparent in 0.01 steps with 5 ms pauses, about 100 steps;
        ' DoEvents lets each opacity change paint.
        Dim trantm As Double = 0.0
        trantm = 0.0
        Do
            Me.Opacity = trantm
            Application.DoEvents()
            Threading.Thread.Sleep(5)
            trantm += 0.01
        Loop Until trantm > 1.0
        ' Accumulated floating steps end just above 1.0, so opacity is set to exactly 1 at the
        ' end.
        Me.Opacity = 1
    End Sub
    ''' <summary>
    ''' Same fade as chuangxiaogou with 0.02 steps, so about half as many iterations.
    ''' </summary>
    Public Sub xiaogou()
        Dim trantm As Double = 0.0
        trantm = 0.0
        Do
            Me.Opacity = trantm
            Application.DoEvents()
            Threading.Thread.Sleep(5)
            trantm += 0.02
        Loop Until trantm > 1.0
        Me.Opacity = 1
    End Sub
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Fades the window out over 100 ms before closing; closing disposes the form, and that
        ' closes the connection.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    Private bFormDragging As Boolean = False '要拖动
    Private oPointClicked As Point '你鼠标按下点
    Private oOriginalRegion As Region = Nothing '当前窗体的大小区域
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' The new location is the cursor's screen point less the original click offset and the
            ' caption and border heights; for example, a click at (30,10) with the cursor at
            ' screen (500,300) gives x 470 and y 290 less those heights.
            oPointMoveTo.Offset(-oPointClicked.X, -oPointClicked.Y - SystemInformation.CaptionHeight - SystemInformation.BorderSize.Height)
            Me.Location = oPointMoveTo
        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 is shown while the mouse is over PictureBox4 or PictureBox5 and hidden when
        ' it leaves PictureBox5; both pictures close the form when clicked.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
End Class
