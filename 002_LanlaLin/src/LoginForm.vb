Imports System.Data.OleDb
Imports LORRIDEX

Partial Public Class LoginForm
    ''' <summary>
    ''' Holds the remaining trial days as text. Load sets it only when DATE1 is already set and the
    ''' trial window has not passed. For codes 0 and 3, DAYS must also be 7, 15 or 30; codes 2 and 4
    ''' accept any DAYS. When it is never set, BtLogin_Click concatenates it as empty. Example:
    ''' DATE1 three days ago and DAYS 7 gives 7 - 3 = "4".
    ''' </summary>
    Private trackdate As String
    ''' <summary>
    ''' Bound to SYS_INFO and shared with ht. The branches in Load are mutually exclusive on one
    ''' code value, so ht gets at most one set of keys and Add never meets a duplicate key.
    ''' </summary>
    Dim myif As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "SYS_INFO")
    Dim ht As Hashtable = New Hashtable
    ''' <summary>
    ''' Filled in Load and read again by BtLogin_Click. Both places read Rows(0), so an empty
    ''' SYS_INFO makes them throw. The dt in login and huiyuantishezhi are separate locals.
    ''' </summary>
    Dim dt As DataTable

    ''' <summary>
    ''' Runs in this order: the admin rights reset, the credential check, then on success it hides
    ''' this form, starts the updater, builds MainForm's title, seeds commission defaults and shows
    ''' MainForm modally. Any exception shows its message and redisplays this form.
    ''' </summary>
    Private Sub BtLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLogin.Click
        Try
            ' Runs before the credentials are checked, so the admin row is rewritten on every
            ' click, including failed or empty logins.
            adminquanxian()
            LoginInfo = login(TxtUserName.Text, TxtPassWord.Text)
            If Not LoginInfo Is Nothing Then
                ' Hidden rather than closed, so this form and its dt stay alive while MainForm
                ' runs modally.
                Me.Hide()

                ' A failure to start the updater is swallowed, so a missing executable never
                ' blocks login.
                Try
                    Shell("CRMUpdate.exe", AppWinStyle.NormalFocus) '首次运行筛选更新记录条数， 之后运行全部更新 
                Catch ex As Exception
                End Try
                ' InStr returns a position, and any nonzero position counts as True. Load puts the
                ' trial marker in Me.Text for codes 0, 2, 3 and 4.
                If InStr(Me.Text, "试用版") Then
                    '判断是否是第一次使用

                    If dt.Rows(0).Item("DATE1").ToString.Trim() = "" Then
                        ' On a first run Load wrote DATE1 to the database but left the in-memory
                        ' row empty. That empty value selects this branch and shows the full DAYS,
                        ' for example 15.
                        MainForm.Text = Replace(Me.Text, "-用户登录", "") + "-试用剩余天数为：" & dt.Rows(0).Item("DAYS") & "天"
                    Else
                        ' trackdate is empty here when DAYS was not 7, 15 or 30, or when the trial
                        ' window had passed.
                        MainForm.Text = Replace(Me.Text, "-用户登录", "") + "-试用剩余天数为：" + trackdate + "天"
                    End If
                Else
                    MainForm.Text = Replace(Me.Text, "-用户登录", "")
                End If

                ' Runs before MainForm opens, so the default commission row exists by then.
                huiyuantishezhi() '保存卡余额提示阀值设置默认值
                MainForm.ShowDialog() '打开主页面 
                ' Under Mono, Application.Exit (ExitSystem) inside this dialog ends only the dialog's loop.
                If Me.IsDisposed Then End

            Else
                '登录失败或用户取消登录
            End If
        Catch ex As Exception
            ' Catches exceptions from adminquanxian, from the query in login, and from reading dt
            ' when SYS_INFO has no rows.
            MsgBox(ex.Message, MsgBoxStyle.Information, "用户登录")
            Me.Show()
        End Try
    End Sub

    Private Sub BtExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExit.Click
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Overwrites ADMIN_RIGHT for the 'admin' row with a fixed list. The local myif and ht hide the
    ''' form fields of the same names.
    ''' </summary>
    Public Sub adminquanxian() '默认给admin账号赋权限
        Dim myif As New CallaFen.CallaFen(OleConn, "sys_admin")
        Dim ht As New Hashtable
        Dim strright As String = ""
        ' Every entry is enclosed by a semicolon on each side, including the first and the last.
        strright = ";frmMain;Employees_Classified;HYFunds;Return_Customers;Stage_Commission;CommissionSetUp;Test_Details;TestSetup;SkinTest;CRM;Referral_Member;ArrearsDetailQuery;Returns_Records;telshow;Integral;Member;Consume;AddFunds;MemberStat;ConsumeStat;IntegralSearch;AddFondsStat;MsmStat;PruductStat;PanliStat;PanliSet;MemberTypeSet;PruductSet;CaoZuoYuanSet1;Birthday;RechargeCommission;ProfitAnalysis;StorageDetails;TRACKRECORD;ServiceCommission;REGISTRATION;ProductStorage;Staff;UpdateSystem;MsmSet;DataClear;MembersToShop;CheckBoxX1;MemberReservation;MSM;CEvent;DataBackSet;BaseSet;SaleStat;AddMember;"
        ht.Add("ADMIN_RIGHT", strright)
        myif.Update(ht, "ADMIN_ID='admin'")
    End Sub

    ''' <summary>
    ''' Returns the first matching SYS_admin row, or Nothing. The username is tested for empty
    ''' before the password. Each failure shows a message and focuses the relevant box, and the
    ''' caller skips login on Nothing.
    ''' </summary>
    Function login(ByVal username As String, ByVal password As String) As DataRow
        Dim dt As DataTable

        If username = "" Then
            MsgBox("     请输入用户名！   ", MsgBoxStyle.Information, "用户登录")
            login = Nothing
            TxtUserName.Focus()
        ElseIf password = "" Then
            MsgBox("     请输入用户密码！   ", MsgBoxStyle.Information, "用户登录")
            login = Nothing
            TxtPassWord.Focus()
        Else
            ' OleDb binds ? placeholders by position, so the two Add calls below must stay in
            ' username-then-password order.
            Dim cmd As New OleDbCommand("select * from SYS_admin where ADMIN_ID=? and ADMIN_PASSWORD=?", OleConn)
            cmd.Parameters.Add(New OleDbParameter).Value = username
            cmd.Parameters.Add(New OleDbParameter).Value = password
            dt = New DataTable
            Dim da As New OleDbDataAdapter()
            da.SelectCommand = cmd
            da.Fill(dt)
            If dt.Rows.Count > 0 Then
                login = dt.Rows(0)
            Else
                login = Nothing
                MsgBox("     用户名或密码错误！   ", MsgBoxStyle.Information, "用户登录")
                TxtUserName.Focus()
            End If
            ' Clears only the local variable; the returned row still belongs to its table.
            dt = Nothing
        End If
    End Function

    ''' <summary>
    ''' Inserts one default settings row into Commission_set_up only when the lookup returns no
    ''' rows, so existing settings are never overwritten. Errors are swallowed so login continues.
    ''' </summary>
    Sub huiyuantishezhi()
        Try
            Dim myif As New CallaFen.CallaFen(OleConn, "Commission_set_up")
            Dim dt As New DataTable
            Dim ht As New Hashtable
            dt = myif.Find("", "", "")
            If dt.Rows.Count <= 0 Then
                ht.Add("Recharge_amount", "Y") '充值数额是否参与卡还原
                ht.Add("Arrears_to_select", "2") '佣金结算时筛选未结算范围
                ht.Add("Points_commission", "Y") '计算点数佣金
                ht.Add("Project_commission", "Y") '计算项目佣金
                ht.Add("Discount_commission", "N") '计算折扣佣金
                ht.Add("Multi_commission", "N") '计算复合支付佣金
                ht.Add("Commission_classification", "1")  '佣金结算分类
                ht.Add("Service_commission", "Y") '计算服务员佣金
                ht.Add("Manual_settlement", "Y") '手动按服务人员结算
                ht.Add("Commission_Password", "") '结算密码 
                myif.Add(ht)
                dt = Nothing
                ht = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only if a TCP connection to the host and port succeeds. The String port is
    ''' converted implicitly. Any exception, such as an unresolvable host, a refused connection or a
    ''' non-numeric port, yields False.
    ''' </summary>
    Public Function CheckURL(ByVal UrL As String, ByVal Port As String) As Boolean
        ' 检查URL是否有效(通过扫描是否打开指定服务的端口)
        Try
            Using MyTcpClient As New System.Net.Sockets.TcpClient
            MyTcpClient.Connect(UrL, Port)
            If MyTcpClient.Connected <> True Then
                CheckURL = False
            Else
                CheckURL = True
            End If
            MyTcpClient.Close()
            End Using
        Catch MyError As Exception
            CheckURL = False
        End Try
    End Function

    ''' <summary>
    ''' Runs in this order: the driver setup check, reading SYS_INFO into dt, and getting a status
    ''' code from MK. The code then sets the title and icon and handles the trial dates. The
    ''' existing comments label the codes: 1 and 5 full, 0 and 3 trial, 2 expired, 4 misused, 6
    ''' updated, 7 free.
    ''' </summary>
    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PictureBox1.ImageLocation = "http://www.vendor.example/rjad/loginAd2.jpg"
        Dim day As Integer
        Dim date1 As Date
        Dim MaxID As Integer
        Dim dtinfo As DataRow
        '检查驱动安装是否成功
        Try
            ' Any failure is ignored, including a missing StartupProgram.ini, which makes OpenRead
            ' throw.
            kaoqingtuoji()
        Catch ex As Exception
        End Try

        '检查系统是否连通
        Dim ischeckok As Integer = 0
        ' Read before the code is known, because every trial-related branch below reads Rows(0) of
        ' this table.
        dt = myif.Find("", "", "")
        Try
            ' If the first check throws, the code falls back to 0, which is handled as trial.
            ischeckok = MK.isRegUser(dtinfo) '检查注册用户信息
        Catch ex As Exception
            ischeckok = 0
        End Try

        MaxID = ischeckok '防止后面刷新dtOtherInfo中的值
        ' Only this second result drives the branches below; the first result is passed in as
        ' MaxID.
        ischeckok = MK.isLocalRegUser(dtinfo, MaxID)
        If ischeckok = 1 Then '正式版
            TxtUserName.Focus()
            Me.Icon = New Icon(ICOFile)
            Me.Text = Title + "【正式版】" + "-" + Me.Text
        End If
        If ischeckok = 3 Or ischeckok = 0 Then '试用版 
            TxtUserName.Focus()
            Me.Icon = New Icon(ICOFile)
            Me.Text = Title + "【试用版】"
            '从数据库中读取数据，来判断试用期
            If dt.Rows(0).Item("DATE1").ToString.Trim() <> "" Then
                date1 = dt.Rows(0).Item("DATE1").ToString.Trim()
                day = dt.Rows(0).Item("DAYS").ToString()
            End If
            ' On a first run this stamps DATE1 with the current time. dt is not reloaded, so
            ' BtLogin_Click still sees the empty value.
            If dt.Rows(0).Item("DATE1").ToString.Trim() = "" Then
                ht.Add("DATE1", Now.ToString)
                myif.Update(ht, "")
            Else
                ' Compares whole days elapsed since DATE1 with DAYS. Example: DATE1 twenty days
                ' ago and DAYS 15 gives 20 > 15, so the expiry message appears and the
                ' registration dialog opens.
                If DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now) <= CInt(dt.Rows(0).Item("DAYS").ToString()) Then
                    If CInt(dt.Rows(0).Item("DAYS").ToString()) = 7 Then
                        If DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now) <= 7 Then
                            trackdate = 7 - DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now)
                        End If
                    ElseIf CInt(dt.Rows(0).Item("DAYS").ToString()) = 15 Then
                        If DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now) <= 15 Then
                            trackdate = 15 - DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now)
                        End If
                    ElseIf CInt(dt.Rows(0).Item("DAYS").ToString()) = 30 Then
                        If DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now) <= 30 Then
                            trackdate = 30 - DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now)
                        End If
                    Else
                        MsgBox("   试用期已过！请与软件服务商联系！    ", MsgBoxStyle.Information, "试用期已过")
                        ' After this dialog closes, loading continues and the form stays open,
                        ' unlike codes 2 and 4, which close it.
                        zhuce.ShowDialog()
                    End If
                Else
                    MsgBox("   试用期已过！请与软件服务商联系！    ", MsgBoxStyle.Information, "试用期已过")
                    zhuce.ShowDialog()
                End If
            End If
        End If

        If ischeckok = 5 Then '正式版 
            TxtUserName.Focus()
            Me.Icon = New Icon(ICOFile)
            Me.Text = Title + "【正式版】" + "-" + Me.Text

        End If
        If ischeckok = 2 Then '注册号到期
            TxtUserName.Focus()
            Me.Icon = New Icon(ICOFile)
            Me.Text = Title + "【试用版】" + "-" + Me.Text
            MsgBox("   对不起,您的注册号到期！请与软件服务商联系" & vbCr & _
                "   全国统一服务热线:400-000-0000 或登陆网址:www.vendor.example    ", MsgBoxStyle.Information, "注册号到期")
            If dt.Rows(0).Item("DATE1").ToString.Trim() <> "" Then
                date1 = dt.Rows(0).Item("DATE1").ToString.Trim()
                day = dt.Rows(0).Item("DAYS").ToString()
            End If

            If dt.Rows(0).Item("DATE1").ToString.Trim() = "" Then
                ht.Add("DATE1", Now.ToString)
                myif.Update(ht, "")
            Else
                If DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now) <= CInt(dt.Rows(0).Item("DAYS").ToString()) Then
                    ' Any DAYS value is accepted here. Example: DAYS 30 with 12 days elapsed gives
                    ' trackdate "18".
                    trackdate = CInt(dt.Rows(0).Item("DAYS").ToString()) - DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now)
                Else
                    MsgBox("   试用期已过！请与软件服务商联系！" & vbCr & _
                        "   全国统一服务热线:400-000-0000 或登陆网址:www.vendor.example    ", MsgBoxStyle.Information, "试用期已过")
                    ' Closing inside Load leaves no chance to log in once the window has passed.
                    Me.Close()
                End If
            End If

        End If
        If ischeckok = 4 Then '注册号被盗用
            TxtUserName.Focus()
            Me.Icon = New Icon(ICOFile)
            Me.Text = Title + "【试用版】" + "-" + Me.Text
            MsgBox("   注册号被盗用！请与软件服务商联系！" & vbCr & _
            "   全国统一服务热线:400-000-0000 或登陆网址:www.vendor.example    ", MsgBoxStyle.Information, "注册号被盗用")
            If dt.Rows(0).Item("DATE1").ToString.Trim() <> "" Then
                date1 = dt.Rows(0).Item("DATE1").ToString.Trim()
                day = dt.Rows(0).Item("DAYS").ToString()
            End If

            If dt.Rows(0).Item("DATE1").ToString.Trim() = "" Then
                ht.Add("DATE1", Now.ToString)
                myif.Update(ht, "")
            Else
                If DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now) <= CInt(dt.Rows(0).Item("DAYS").ToString()) Then
                    trackdate = CInt(dt.Rows(0).Item("DAYS").ToString()) - DateDiff(DateInterval.Day, CDate(dt.Rows(0).Item("DATE1").ToString.Trim()), Now)
                Else
                    MsgBox("   试用期已过！请与软件服务商联系！    ", MsgBoxStyle.Information, "试用期已过")
                    Me.Close()
                End If
            End If
        End If
        If ischeckok = 6 Then '有注册信息更新
            TxtUserName.Focus()
            ' Clears the validity date, account type and bound adapter fields, but only when
            ' ValDate is non-empty. dtinfo must be set by the MK calls, because the next check
            ' reads it.
            If dt.Rows(0).Item("ValDate").ToString <> "" Then
                ht.Add("ValDate", "")
                ht.Add("UserType", "") '帐号类型
                ht.Add("MAC", "") '绑定网卡号
                myif.Update(ht, "")
            End If

            If dtinfo.Item("ClearRegister").ToString = "YES" Then
                MK.xiugaifuwu() '更改数据库连接
            End If
            '更新成功
            If MsgBox("   注册信息已更新,是否打开管理系统?  ", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "注册信息更新") = MsgBoxResult.No Then
                Me.Close()
            Else
                Try
                    Me.Close()
                    Shell("LORRIDEX.exe", AppWinStyle.NormalFocus)
                Catch ssex As Exception
                    MsgBox("   未打开管理系统,请手动打开!  ", MsgBoxStyle.Information, "未打开系统")
                End Try
            End If
        End If

        If ischeckok = 7 Then '免费版 
            TxtUserName.Focus()
            Me.Icon = New Icon(ICOFile)
            Me.Text = Title + "【免费版】" + "-" + Me.Text
        End If

    End Sub

    ''' <summary>
    ''' Enter in the username box moves focus to the password box.
    ''' </summary>
    Private Sub TxtUserName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtUserName.KeyPress
        If e.KeyChar = Chr(13) Then
            TxtPassWord.Focus()
        End If
    End Sub

    Private Sub TxtPassWord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPassWord.KeyPress
        ' Enter in the password box runs the same handler as clicking the login button.
        If e.KeyChar = Chr(13) Then
            BtLogin_Click(BtLogin, New System.EventArgs)
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The address comes from config.ini with a built-in default. The second string is passed
        ' as the argument string.
        System.Diagnostics.Process.Start(ICO.GetINI("URL", "Reg", "http://www.vendor.example/reg.php", ".\config.ini"), "iexplorer.exe")
    End Sub
    ''' <summary>
    ''' One RetrievePassword instance is created with the form and reused for every click.
    ''' </summary>
    Dim WithEvents myrpass As New RetrievePassword
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        myrpass.ShowDialog()

    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' A loaded image narrower than 200 pixels is replaced with a local file.
        If PictureBox1.Image.Width < 200 Then
            PictureBox1.Image = System.Drawing.Image.FromFile("loginAdl.jpg")
        End If
    End Sub
    '检查考勤驱动
    Public Sub kaoqingtuoji()
        Dim oo As String
        ' The first line of StartupProgram.ini in the startup folder acts as a flag. "100" means
        ' first use: the code shows a notice, runs the driver batch file, and afterwards rewrites
        ' the flag so later launches skip this.
        Dim FileName As String = System.Windows.Forms.Application.StartupPath & "\StartupProgram.ini"
        Dim strStartupProgram As String = ""

        Dim aFile As System.IO.FileStream
        Dim fr As System.IO.StreamReader
        aFile = System.IO.File.OpenRead(FileName)
        fr = New System.IO.StreamReader(aFile)
        Try
        oo = ""

        strStartupProgram = fr.ReadLine
        If strStartupProgram = "100" Then
            MsgBox("   您是第一次使用该系统，系统会自动配置文件请稍后！  ", MsgBoxStyle.Information, "文件配置")
            Shell("DriveLoadSdk.bat", AppWinStyle.NormalFocus)
        End If
        Finally
        ' The Finally releases the read handle before tianjia rewrites the same file.
        fr.Close()
        aFile.Close()
        End Try
        ' Runs only after the Finally has closed the file.
        If strStartupProgram = "100" Then
            tianjia()
        End If
    End Sub
    Public Sub tianjia()
        Dim FileName As String = System.Windows.Forms.Application.StartupPath & "\StartupProgram.ini"

        Dim wr As System.IO.StreamWriter

        ' Opening with append set to False truncates the file to empty. AppendAllText then writes
        ' "101" with no newline, which ReadLine later returns as "101".
        wr = New System.IO.StreamWriter(FileName, False)
        wr.Close()
        System.IO.File.AppendAllText(FileName, "101")
    End Sub

End Class
