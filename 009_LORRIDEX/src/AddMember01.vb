Imports System.Data.SqlClient
Imports CallaFen
Imports System.Threading
Imports System.IO
''' <summary>
''' Registers new members through a form: Load opens the shared connection, fills the grade list and
''' sets defaults, and the register button validates the card number, name and password pair,
''' rejects a card number already in MEMBER, builds a Hashtable of column values and writes it.
''' After a save it can print a receipt through PrintDocument1 and start a background thread that
''' sends a welcome SMS, then clears the inputs for the next entry. RegDate is shared by the save
''' and the PrintPage handler, so the receipt shows the stored registration time. An admin-only
''' button opens a bulk import dialog, and mouse handlers let the window be dragged by its client
''' area.
''' </summary>
Public Class AddMember01
    ''' <summary>
    ''' Bound to the MEMBER table on the shared connection; both the duplicate lookup and the insert
    ''' go through it.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "MEMBER")
    ''' <summary>
    ''' Read once when the form is created, so receipt copies, title, phone and address use the
    ''' settings as they stood then, while the SMS settings are reread on each save.
    ''' </summary>
    Dim SysInfo As DataRow = CALNELIA.loadSysInfo() '获取系统信息
    '窗体销毁释放数据库连接
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If CALNELIA.OleConn.State = ConnectionState.Open Then
            CALNELIA.OleConn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Overwritten on every save, so the PrintPage handler prints the time of the latest
    ''' registration.
    ''' </summary>
    Dim RegDate As DateTime = Now  '建卡时间
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If CALNELIA.OleConn.State = ConnectionState.Closed Then
            CALNELIA.OleConn.Open()
        End If
        '加载会员分类
        CALNELIA.Load_MEMBER_GRADE(Me.MEMBER_GRADE_ID)
        ' SEX and IDENTITY_TYPE are stored later as SelectedIndex values, so these defaults decide
        ' which codes are saved if the user leaves them alone.
        Me.SEX.SelectedIndex = 2
        Me.IDENTITY_TYPE.SelectedIndex = 0 '证件类型选身份证
        ' Default validity is one year from now; ClearFrom restores the same default after each
        ' save.
        Me.VALIDITY_DATE.Value = Now.AddYears(1)
        Dim psi As New System.Drawing.Printing.PrinterSettings
        psi.Collate = True
        ' With Collate set, a PRINT_REPORT_NUM of 2 prints two complete receipts rather than each
        ' page twice.
        psi.Copies = SysInfo("PRINT_REPORT_NUM")
        Me.PrintDocument1.PrinterSettings = psi
        Me.MEMBER_NO.Focus() '焦点进入会员卡号
    End Sub

    Public Function isMemberNo(ByVal MemberNo As String) As Boolean
        isMemberNo = False
        Dim dm As New DataTable
        ' Single quotes are doubled before going into the filter, so a number like AB'1 becomes
        ' AB''1 and still matches literally; any matching row makes the result True, and no rows
        ' leaves it False.
        dm = mydb.Find("", "MEMBER_NO='" & MemberNo.Replace("'", "''") & "'", "")
        If dm.Rows.Count > 0 Then '如果找到指定ID
            isMemberNo = True  '卡号存在
        End If
    End Function

    ''' <summary>
    ''' 注册会员
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' StrConv with vbNarrow turns full-width characters into half-width ones, so a card typed
        ' as full-width １２３ becomes 123 before the empty and duplicate checks, and the normalised
        ' text is written back into the box.
        Me.MEMBER_NO.Text = StrConv(CALNELIA.ClearMark(Me.MEMBER_NO.Text), vbNarrow) '统一清除特殊符号
        If Me.MEMBER_NO.Text.Trim = "" Then
            MsgBox("    会员卡号不能为空，请输入卡号！   ", MsgBoxStyle.Information, "新建会员")
            Exit Sub
        End If
        ' Checks run in this order and the first failure shows a message and exits, so nothing is
        ' written unless all four pass.
        If isMemberNo(Me.MEMBER_NO.Text) Then '如果卡号存在
            MsgBox("    会员卡号重复，请重新输入！   ", MsgBoxStyle.Information, "新建会员")
            Exit Sub '如果有重合,则退出
        End If
        If Me.MEMBER_NAME.Text.Trim = "" Then
            MsgBox("    会员姓名不能为空！   ", MsgBoxStyle.Information, "新建会员")
            Exit Sub
        End If
        ' An exact comparison, so two empty password boxes pass and the member is saved with an
        ' empty password.
        If Me.MEMBER_PASSWORD.Text <> Me.RMEMBER_PASSWORD.Text Then
            MsgBox("    密码输入不一致！   ", MsgBoxStyle.Information, "新建会员")
            Exit Sub
        End If
        RegDate = Now '建卡时间
        Dim MemberInfo As New Hashtable
        MemberInfo.Add("MEMBER_NO", StrConv(Me.MEMBER_NO.Text, vbNarrow)) '会员卡号
        MemberInfo.Add("BONUS", Me.BONUS.Text) '会员积分
        ' Each grade item carries a keyed Tag holding MEMBER_GRADE_ID and DISCOUNT_PERCENT; the ID
        ' is saved here and the discount is shown by the SelectedIndexChanged handler.
        MemberInfo.Add("MEMBER_GRADE_ID", Me.MEMBER_GRADE_ID.SelectedItem.tag("MEMBER_GRADE_ID").ToString) '会员类型
        MemberInfo.Add("LEAVING_DEAL_TIMES", Me.LEAVING_DEAL_TIMES.Text) '会员可消费次数
        MemberInfo.Add("BALANCE", Me.BALANCE.Text) '会员存款(元)
        MemberInfo.Add("Owe_Money", Me.Owe_Money.Text) '会员欠款
        MemberInfo.Add("SEX", Me.SEX.SelectedIndex) '性别
        MemberInfo.Add("MEMBER_NAME", Me.MEMBER_NAME.Text) '姓名
        MemberInfo.Add("MEMBER_PASSWORD", Me.MEMBER_PASSWORD.Text) '消费密码
        MemberInfo.Add("IDENTITY_NO", Me.IDENTITY_NO.Text) '证件编号
        MemberInfo.Add("IDENTITY_TYPE", Me.IDENTITY_TYPE.SelectedIndex) '证件类型
        MemberInfo.Add("MOBILE_NO", StrConv(Me.MOBILE_NO.Text, vbNarrow)) '手机号码
        MemberInfo.Add("TEL", StrConv(Me.TEL.Text, vbNarrow)) '固定电话
        MemberInfo.Add("EMAIL", Me.EMAIL.Text) '电子邮件
        MemberInfo.Add("QQ", Me.QQ.Text) '即时通讯
        MemberInfo.Add("BIRTHDAY_YEAR", Me.BIRTHDAY_YEAR.Value.ToString) '会员生日
        MemberInfo.Add("COMPANY", Me.COMPANY.Text) '公司名称
        MemberInfo.Add("ADDRESS", Me.ADDRESS.Text) '通讯地址
        ' Dates are stored with ToString, so their text format follows the current culture.
        MemberInfo.Add("VALIDITY_DATE", Me.VALIDITY_DATE.Value.ToString) '会员有效期
        MemberInfo.Add("CUSTOM_C1", Me.CUSTOM_C1.Text) '自定义属性1
        MemberInfo.Add("CUSTOM_C2", Me.CUSTOM_C2.Text) '自定义属性2
        MemberInfo.Add("CUSTOM_C3", Me.CUSTOM_C3.Text) '自定义属性3
        MemberInfo.Add("CUSTOM_C4", Me.CUSTOM_C4.Text) '自定义属性4
        MemberInfo.Add("COMMENT", Me.COMMENT.Text) '备注
        MemberInfo.Add("REG_DATE", RegDate.ToString) '注册日期
        MemberInfo.Add("MEMBER_STATE", "Y") '会员状态
        mydb.Add(MemberInfo) '添加完毕
        ' The card number was just checked to be absent before the insert, so this lookup finds
        ' the row mydb.Add created, and its MEMBER_ID is added before the complete record goes to
        ' AddSQL.
        MemberInfo.Add("MEMBER_ID", CALNELIA.GetFeileValue("MEMBER", "MEMBER_ID", "MEMBER_NO='" & Me.MEMBER_NO.Text.Replace("'", "''") & "'")) '会员ID
        CALNELIA.AddSQL("MEMBER", MemberInfo, "")
        MsgBox("    会员卡号(" & Me.MEMBER_NO.Text & ")新建成功！" & vbCrLf & vbCrLf & "    点击【确定】后，可以继续新建会员！   ", MsgBoxStyle.Information, "新建会员")
        If Me.CheckPrint.Checked = True Then
            Try
                ' Print raises PrintPage, which reads the still-filled controls; this is why
                ' ClearFrom runs only at the end.
                PrintDocument1.Print()
            Catch ex As Exception
                ' Any printing exception is reported as a missing receipt printer; the member has
                ' already been saved by this point.
                MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "新建会员")
            End Try
        End If
        If CALNELIA.loadSysInfo("IS_SEND_NEWMEMBER_SMS") = "Y" Then '提醒用户发送新建会员短信
            Dim SmsContent = Me.MEMBER_NAME.Text & "：您好！欢迎您的惠顾，您的卡号是：" & Me.MEMBER_NO.Text.Trim & "  密码是：" & Me.MEMBER_PASSWORD.Text & "   " & CALNELIA.loadSysInfo("SMS_SEND_NAME").ToString
            ' The message text and phone number are passed into the constructor as strings here,
            ' so clearing the form afterwards does not change what gets sent.
            Dim Msm As New Cmsm(CALNELIA.loadSysInfo("SMS_ACCOUT").ToString, CALNELIA.loadSysInfo("SMS_PASSWORD").ToString, Me.MOBILE_NO.Text, SmsContent, "新建会员提示短信", Me.Tag("ADMIN_ID")) '实例化Cmsm类
            ' Sending runs on its own thread so the form stays responsive and ClearFrom runs
            ' without waiting for it.
            Dim ts As New Threading.Thread(AddressOf Msm.Send) '实例化线程
            ts.Start() '启动线程
        End If
        Me.ClearFrom() '清空窗体
    End Sub

    '清空窗体
    Sub ClearFrom()
        Me.MEMBER_NO.Text = ""
        Me.BONUS.Text = 0 '会员积分
        Me.BALANCE.Text = 0 '会员存款(元)
        Me.Owe_Money.Text = 0 '会员欠款
        Me.LEAVING_DEAL_TIMES.Text = 0 '会员可消费次数
        Me.MEMBER_NAME.Text = "" '姓名
        Me.MEMBER_PASSWORD.Text = "" '消费密码
        Me.RMEMBER_PASSWORD.Text = "" '确认密码
        Me.IDENTITY_NO.Text = "" '证件编号
        Me.MOBILE_NO.Text = "" '手机号码
        Me.TEL.Text = "" '固定电话
        Me.EMAIL.Text = "" '电子邮件
        Me.QQ.Text = "" '即时通讯
        Me.ADDRESS.Text = "" '通讯地址
        Me.COMPANY.Text = "" '公司名称
        Me.VALIDITY_DATE.Value = Now.AddYears(1) '会员有效期
        Me.CUSTOM_C1.Text = "" '自定义属性1
        Me.CUSTOM_C2.Text = "" '自定义属性2
        Me.CUSTOM_C3.Text = "" '自定义属性3
        Me.CUSTOM_C4.Text = "" '自定义属性4
        Me.COMMENT.Text = "" '备注
    End Sub

    ''' <summary>
    ''' 会员分类发生改变是触发该事件
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>主要用于提示用户该等级的会员享受的折扣</remarks>
    Private Sub MEMBER_GRADE_ID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MEMBER_GRADE_ID.SelectedIndexChanged
        ' DISCOUNT_PERCENT is a fraction of full price: 1 shows no discount, while 0.8 gives 0.8 *
        ' 10 = 8 and shows 8折.
        Dim Discount As Double = Me.MEMBER_GRADE_ID.SelectedItem.tag("DISCOUNT_PERCENT")
        If Discount = 1 Then
            Msg.Text = "不打折"
        Else
            Msg.Text = (Discount * 10).ToString & "折"
        End If
    End Sub

    '打印小票操作
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim str As String '定义小票内容
        ' The body is built as one string with line breaks and drawn by a single PrintString call,
        ' separate from the title call that uses the REPORT_TITLE setting.
        str = "         欢迎光临" & vbCrLf
        str = str & "   以下是您的注册会员信息！ " & vbCrLf
        str = str & "=============================" & vbCrLf
        str = str & "卡号：" & Me.MEMBER_NO.Text & vbCrLf
        str = str & "姓名：" & Me.MEMBER_NAME.Text & vbCrLf
        str = str & "类型：" & Me.MEMBER_GRADE_ID.Text & vbCrLf
        str = str & "存款：" & Me.BALANCE.Text & vbCrLf
        str = str & "存次数：" & Me.LEAVING_DEAL_TIMES.Text & vbCrLf
        str = str & "操作员：" & Me.Tag("ADMIN_ID") & vbCrLf
        str = str & "建卡时间：" & RegDate.ToString & vbCrLf
        str = str & "=============================" & vbCrLf
        str = str & "        感谢您的惠顾！     " & vbCrLf
        str = str & "服务热线：" & SysInfo("REPORT_TEL") & vbCrLf
        str = str & "地址：" & SysInfo("REPORT_ADDRESS") & vbCrLf
        str = str & vbCrLf
        str = str & vbCrLf
        str = str & vbCrLf
        str = str & "------------------------------" & vbCrLf
        CALNELIA.PrintString(SysInfo("REPORT_TITLE"), 14, 10, 10, e) '打印小票标题
        CALNELIA.PrintString(str, 10, 10, 40, e) '打印小票内容
    End Sub

    ''' <summary>
    ''' 批量导入会员按钮
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The account name is trimmed and lowercased before comparing, so " Admin " is accepted;
        ' any other account is refused before the file dialog opens.
        If Me.Tag("ADMIN_ID").ToString.ToLower.Trim <> "admin" Then
            MsgBox("    对不起!您不是[admin]帐户不能使用该功能！   ", MsgBoxStyle.Information, "错误提醒")
            Exit Sub
        End If
        ' Cancelling the dialog does nothing; otherwise the chosen path is handed to the import
        ' form, which is shown modally.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then '如果用户选择了文件
            Dim frm As New ImportsMember
            frm.FileName = OpenFileDialog1.FileName
            frm.ShowDialog()
        End If
    End Sub

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.MouseDown, AddressOf AddMember1_MouseDown
    End Sub


    Dim oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' True between a mouse press and release on the form; MouseMove only moves the window while it
    ''' is set.
    ''' </summary>
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub

    Private Sub chuangxiaogou()
        Dim i As Double = 0
        Do
            Me.Opacity = i
            Application.DoEvents()
            Threading.Thread.Sleep(5)
            i += 0.01
        Loop Until i > 1
        Me.Opacity = 1
    End Sub

    Sub xiaogou()
        Dim i As Double = 0
        Do
            Me.Opacity = i
            Application.DoEvents()
            Threading.Thread.Sleep(5)
            i += 0.01
        Loop Until i > 1
        Me.Opacity = 1
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        Dim myfile As String = Path.Combine(Application.StartupPath, "Close1.gif")
        Dim oldImage As System.Drawing.Image = PictureBox2.BackgroundImage
        ' Image.FromFile keeps its file open until the image is disposed, so the replaced image is
        ' disposed after each swap; MouseMove fires repeatedly, loading and releasing a fresh copy
        ' every time.
        PictureBox2.BackgroundImage = System.Drawing.Image.FromFile(myfile)
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    Private Sub PictureBox2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
        Dim myfile As String = Path.Combine(Application.StartupPath, "Close2.gif")
        Dim oldImage As System.Drawing.Image = PictureBox2.BackgroundImage
        PictureBox2.BackgroundImage = System.Drawing.Image.FromFile(myfile)
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub


    Private Sub AddMember1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        bFormDragging = False
    End Sub
    Private Sub AddMember1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        ' The press point is kept in client coordinates so the window keeps the same offset under
        ' the cursor while it moves.
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub AddMember1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' Client coordinates start below the title bar and border, hence the extra
            ' subtraction: pressing at (20, 5) with a caption height of 23 and a border of 1, then
            ' moving to screen point (500, 300), places the window at (480, 271).
            oPointMoveTo.Offset(oPointClicked.X * (-1), (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * (-1))
            Me.Location = oPointMoveTo
        End If
    End Sub


    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Minimises the window instead of closing it, so the form keeps its entered data.
        Me.WindowState = FormWindowState.Minimized
    End Sub


End Class
