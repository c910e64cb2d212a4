' A tray-resident settings window that runs several background features, switched by eight
' checkboxes whose states live in the first row of the Access table sys_info. Ticking a box starts
' its feature: MySQL send and receive threads, a phone device whose incoming-call event looks the
' caller up in MEMBER and logs the call in TelShow, or reminder text for low stock, birthdays and
' events. Timer1 shows the stock, birthday, event and reservation balloons once each on its first
' four ticks. Timer2 repeatedly shows events and reservations due within four minutes. Closing the
' window only hides it; the exit menu items set isClose first so the close really ends the
' program.
Imports System.Data.OleDb
Imports CallaFen
Imports MySql.Data.MySqlClient
Imports AlvaDex
Imports System.IO


Public Class MainForm
    Private mySend As CsendDate
    Private myReceive As CreceiveDate
    ''' <summary>
    ''' Loaded while the form is constructed, so the form cannot be created without LORRIDEX.dll in the
    ''' startup folder.
    ''' </summary>
    Public assembly As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(Application.StartupPath & "\LORRIDEX.dll")
    ''' <summary>
    ''' The Access file must sit in the startup folder; both OleDb connections below are built from
    ''' this one path.
    ''' </summary>
    Private DbName As String = Application.StartupPath + "\MkData.mdb"
    Private BDConnstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + DbName
    ''' <summary>
    ''' OleConn and OleConnR point at the same database but are separate objects: the sender gets
    ''' OleConn and the receiver gets OleConnR, so the two threads never share a connection.
    ''' </summary>
    Private OleConn As OleDbConnection = New OleDbConnection(BDConnstr)
    Private OleConnR As OleDbConnection = New OleDbConnection(BDConnstr)
    Private _MySq As LanlaLinMySQlDb
    ''' <summary>
    ''' Assigned to conn and connR only when data sync is switched on in SJGX.
    ''' </summary>
    Private connStr As String = String.Format("server={0};user id={1}; password={2}; database=mksytem_manager; pooling=false;charset=gb2312", "db.example", "dbuser", "<password>")
    Dim conn As New MySqlConnection
    Dim connR As New MySqlConnection
    Private myloadSysInfo As DataRow = LORRIDEX.MK.loadSysInfo
    ''' <summary>
    ''' WithEvents makes the Handles clauses below bind to whichever instance is assigned, so each
    ''' new device object created in zdtp gets CallTelNo, Err and OPen wired up.
    ''' </summary>
    Private WithEvents myTel As QualaLixTel
    Private mysn As New Hashtable
    ''' <summary>
    ''' False means a close request only hides the form; TuiChuXiTong_Click and the exit menu item
    ''' set it True just before calling Close.
    ''' </summary>
    Private isClose As Boolean = False
    Private member As DataRow
    Private mydb As New CallaFen.CallaFen(OleConn, "MEMBER") '会员 
    Private dt As DataTable
    ''' <summary>
    ''' Carries the matched member's name from loadTP to myTel_CallTelNo; it is cleared after each
    ''' call so a later unmatched number is not logged under an old name.
    ''' </summary>
    Private member_n As String = ""
    ''' <summary>
    ''' These delegate types exist so methods can be passed to Invoke and run on the form's UI
    ''' thread.
    ''' </summary>
    Public Delegate Sub dLoadData(ByVal member As DataRow)
    Private mydloadTP As New dloadTP(AddressOf loadTP)
    Private TelOPen As Boolean = False
    Public Delegate Sub dShow()
    Public Delegate Sub dloadTP(ByVal TelNo As String)
    ''' <summary>
    ''' Loaded once when the form is constructed, so SJTX2, which iterates it, never sees events
    ''' added afterwards.
    ''' </summary>
    Dim myShiJian As DataTable = LORRIDEX.MK.GetExpireEvents
    Dim myShiJian3 As DataTable = LORRIDEX.MK.GetExpireyuyue
    Dim mycb As New CallaFen.CallaFen(OleConn, "EVENT_ALERT")
    ''' <summary>
    ''' Timer1's tick counter; the reminder methods below declare their own local i, which shadows
    ''' this field and leaves the tick sequence untouched.
    ''' </summary>
    Private i As Integer = 1
    Dim aa As DateTime
    Dim bb As DateTime
    Public Delegate Sub dsetChecked(ByVal value As Boolean)

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close request that comes only from the window's own close button reaches the Else
        ' branch with isClose False and is cancelled.
        If isClose Then
            If mySend IsNot Nothing Then
                ' The sender loop is told to stop before the whole application exits.
                mySend.isStop = True
            End If
            Application.Exit()
        Else
            Me.Visible = False
            e.Cancel = True
            isClose = False
            Return
        End If
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Visible = True
        NotifyIcon1.ContextMenuStrip = ContextMenuStrip1
        Dim sysInfoRow As DataRow
        Dim mycb As New CallaFen.CallaFen(OleConn, "sys_info")
        ' Rows(0) requires sys_info to hold at least one row; an empty table throws here and the
        ' form fails to load.
        sysInfoRow = mycb.Find("", "", "").Rows(0)
        ' Each assignment that changes a box's state raises its CheckedChanged handler, so loading
        ' the saved settings is also what starts sync, the phone device and the reminder texts.
        ShuJuGengXin.Checked = sysInfoRow("Is_updata")
        LaiDianTanPin.Checked = sysInfoRow("Is_AutoFrom")
        ZuiDiKuCun.Checked = sysInfoRow("Is_STOCK")
        ShengRiTiXing.Checked = sysInfoRow("Is_Birthday")
        ShiJIanTiXin.Checked = sysInfoRow("Is_Event")
        ShuJuBeiFen.Checked = sysInfoRow("Is_Bark")
        ZaiXianShenJi.Checked = sysInfoRow("Is_OnLine")
        huiyuanyuyuetixing.Checked = sysInfoRow("Is_Reservation")
        mycb = Nothing
    End Sub

    Private Sub ShuJuGengXin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShuJuGengXin.CheckedChanged
        SJGX()
    End Sub
    Public Sub SJGX() '数据更新
        ' Each tick of the box builds fresh sender and receiver objects; unticking only sets their
        ' isStop flags and does not wait for the threads.
        If ShuJuGengXin.Checked Then
            conn.ConnectionString = connStr
            connR.ConnectionString = connStr
            mySend = New CsendDate(OleConn, conn)
            ' A background thread does not keep the process alive, so Application.Exit can end the
            ' program while the thread is still running.
            Dim mySendThread As New Threading.Thread(AddressOf mySend.Send) With {.IsBackground = True}
            mySendThread.Start()
            ' The receiver is started only when Sn returns a table, and it takes its Head_Office
            ' and Branch_Office values from that table.
            mysn = LORRIDEX.MK.Sn(myloadSysInfo("Reg_No").ToString)
            If mysn IsNot Nothing Then
                myReceive = New CreceiveDate(OleConnR, connR, mysn("Head_Office"), mysn("Branch_Office"))
                Dim myReceiveThread As New Threading.Thread(AddressOf myReceive.Receive) With {.IsBackground = True}
                myReceiveThread.Start()
            End If
        Else
            If mySend IsNot Nothing Then mySend.isStop = True
            If myReceive IsNot Nothing Then myReceive.isStop = True
        End If
    End Sub

    Private Sub LaiDianTanPin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaiDianTanPin.CheckedChanged
        zdtp()
    End Sub
    Public Sub zdtp()
        If LaiDianTanPin.Checked Then
            ' A new device object is created each time; its OPen event later sets TelOPen, and its
            ' Err event can untick this box again.
            myTel = New QualaLixTel()
            myTel.Start()
        Else

            myTel.Close()
            ' The "exited" balloon is shown only if the device had reported itself open; myTel_Err
            ' clears TelOPen first, so unticking after a device error stays silent.
            If TelOPen Then
                TelOPen = False
                NotifyIcon1.BalloonTipTitle = "电话设备"
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                NotifyIcon1.BalloonTipText = " 已经退出了来电弹屏功能！ "
                NotifyIcon1.ShowBalloonTip(2000)
            End If
        End If
    End Sub
    Public Sub loadTP(ByVal TelNo As String)
        ' Single quotes are doubled so the number stays inside the SQL literal; a partial match on
        ' either column counts, e.g. TelNo 5550123 matches a TEL of 0105550123.
        dt = mydb.Find("", " TEL like '%" + Replace(TelNo, "'", "''") + "%' or MOBILE_NO like '%" + Replace(TelNo, "'", "''") + "%'", "")
        If dt.Rows.Count > 0 Then
            ' When several members match, only the first row returned is used.
            member = dt.Rows(0)
            Dim myTanPing As New LORRIDEX.TanPing
            ' The popup is filled and shown through Invoke, so it is created on the UI thread even
            ' when the call event arrives on another thread.
            Invoke(New dLoadData(AddressOf myTanPing.LoadData), member)
            Invoke(New dShow(AddressOf myTanPing.Show))
            member_n = dt.Rows(0).Item("MEMBER_NAME").ToString
        End If
    End Sub

    Private Sub myTel_CallTelNo(ByVal TelNo As String) Handles myTel.CallTelNo '来电触发事件
        Dim myTelShow As New CallaFen.CallaFen(OleConn, "TelShow")
        Dim myHash As New Hashtable
        NotifyIcon1.BalloonTipTitle = "有来电"
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipText = "   来电号码：" + TelNo
        NotifyIcon1.ShowBalloonTip(4000)
        ' Invoke blocks until loadTP returns, so member_n is already set when it is tested on the
        ' next line.
        Invoke(New dloadTP(AddressOf loadTP), TelNo)
        If member_n <> "" Then
            myHash.Add("MEMBER_NAME", member_n)
        Else
            ' A call from an unknown number is still logged, under a fixed placeholder name.
            myHash.Add("MEMBER_NAME", "无该会员信息")
        End If
        myHash.Add("TelNo", TelNo)
        myHash.Add("TelDate", Now.ToString)
        myTelShow.Add(myHash)
        myHash = Nothing
        member_n = ""
    End Sub
    Public Sub setChecked(ByVal value As Boolean)
        LaiDianTanPin.Checked = value
    End Sub
    Private Sub myTel_Err(ByVal ex As System.Exception, ByVal ErrNo As Integer) Handles myTel.Err
        ' Code -1 means the device could not be used, -3 is ignored silently, and any other code
        ' is shown to the user with the exception text.
        If ErrNo = -1 Then
            TelOPen = False
            NotifyIcon1.BalloonTipTitle = "电话设备错误"
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
            NotifyIcon1.BalloonTipText = "  请检查设备是否接好？ "
            NotifyIcon1.ShowBalloonTip(4000)
            ' Unticking runs zdtp's Close branch on the UI thread; because TelOPen was cleared
            ' just before, no "exited" balloon follows the error balloon.
            Invoke(New dsetChecked(AddressOf setChecked), False)
        ElseIf ErrNo <> -3 Then
            MsgBox(ErrNo & ex.ToString)
        End If

    End Sub

    Private Sub myTel_OPen() Handles myTel.OPen
        TelOPen = True
        NotifyIcon1.BalloonTipTitle = "电话设备"
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipText = "   电话设备已经连接好！   "
        NotifyIcon1.ShowBalloonTip(4000)
        ' Ticking the box fires zdtp, which creates and starts a new QualaLixTel.
        If Me.LaiDianTanPin.Checked = False Then
            Invoke(New dsetChecked(AddressOf setChecked), True)
        End If

    End Sub

    Private Sub TuiChuXiTong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TuiChuXiTong.Click
        isClose = True
        Close()
    End Sub

    ''' <summary>
    ''' The double-click, GuanBiChuanKou and the tray menu item all toggle visibility the same way
    ''' and keep the menu text naming the opposite action.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        If Me.Visible Then
            Me.Visible = False
            打开窗口ToolStripMenuItem.Text = "打开窗口"
        Else
            Me.Visible = True
            打开窗口ToolStripMenuItem.Text = "关闭窗口"
        End If
    End Sub

    Private Sub GuanBiChuanKou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuanBiChuanKou.Click
        If Me.Visible Then
            Me.Visible = False
            打开窗口ToolStripMenuItem.Text = "打开窗口"
        Else
            Me.Visible = True
            打开窗口ToolStripMenuItem.Text = "关闭窗口"
        End If

    End Sub
    Private Sub ZuiDiKuCun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZuiDiKuCun.CheckedChanged
        If ZuiDiKuCun.Checked Then
            ZDKC(False)
        End If
    End Sub
    ''' <summary>
    ''' With isopen False, only the balloon title and text are prepared; the ticked checkbox calls
    ''' it that way, while the menu item and Timer1 pass True to show it.
    ''' </summary>
    Public Sub ZDKC(ByVal isopen As Boolean)
        Dim myProducts As DataTable = LORRIDEX.MK.GetMinProduct()
        Dim myliststr As String = ""
        Dim myProduct As DataRow
        For Each myProduct In myProducts.Rows
            ' One line per product, e.g. "   产品名称：A   库存量：3"; an empty table leaves myliststr
            ' empty and selects the "nothing to buy" text.
            myliststr = myliststr + "   产品名称：" & myProduct.Item("PRODUCT_NAME") & "   库存量：" & myProduct.Item("STOCK_NUM") & vbCrLf
        Next
        If myliststr <> "" Then
            NotifyIcon1.BalloonTipTitle = "最低库存提醒"
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipText = "   以下商品已低于最低库存   " + vbCrLf + "   请及时补充：" + vbCrLf + myliststr
            If isopen Then NotifyIcon1.ShowBalloonTip(8000)
        Else
            NotifyIcon1.BalloonTipTitle = "库存提醒"
            NotifyIcon1.BalloonTipText = "   今天没有需要采购的商品！   "
            If isopen Then NotifyIcon1.ShowBalloonTip(4000)
        End If

    End Sub
    Public Sub SRTX(ByVal isopen As Boolean)
        Dim myMembers As DataTable = LORRIDEX.MK.GetTodayBirthday()
        Dim myliststr As String = ""
        Dim myMember As DataRow
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        For Each myMember In myMembers.Rows
            ' An empty or "0" Calendar_Judgment shows BIRTHDAY_YEAR; any other value shows
            ' Lunar_Calendar. A DBNull value also gives "" through ToString and counts as the
            ' first case.
            If myMember("Calendar_Judgment").ToString = "" Or myMember("Calendar_Judgment").ToString = "0" Then
                myliststr = myliststr + "   会员姓名：" & myMember.Item("MEMBER_NAME") & "   生日：" & myMember.Item("BIRTHDAY_YEAR") & vbCrLf
            Else
                myliststr = myliststr + "   会员姓名：" & myMember.Item("MEMBER_NAME") & "   生日：" & myMember("Lunar_Calendar").ToString & vbCrLf
            End If

        Next
        If myliststr <> "" Then
            NotifyIcon1.BalloonTipTitle = "今天过生日的会员"
            NotifyIcon1.BalloonTipText = "   以下会员今天过生日   " + vbCrLf + "   请及时祝福：" + vbCrLf + myliststr
            If isopen Then NotifyIcon1.ShowBalloonTip(8000)
        Else
            NotifyIcon1.BalloonTipTitle = "会员生日提醒"
            NotifyIcon1.BalloonTipText = "   今天没有会员过生日   "
            If isopen Then NotifyIcon1.ShowBalloonTip(4000)
        End If

    End Sub


    ''' <summary>
    ''' Reads the expiring events again through GetExpireEvents on each call and shows a balloon
    ''' only when something is due, so Timer2 stays silent when nothing is pending.
    ''' </summary>
    Public Sub SJTX(ByVal isOpen As Boolean, ByVal myShiJian As DataTable)
        Dim myliststr As String = ""
        Dim rowNo As Integer = 0 '行序号
        Dim i As Integer = 1 '显示序号
        Dim myEvent As DataRow
        Dim myEvents As DataTable = LORRIDEX.MK.GetExpireEvents
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        For Each myEvent In myEvents.Rows
            ' Only alerts strictly inside the next four minutes are listed: at 10:00:00 an alert
            ' at 10:03 qualifies, but ones at 09:59 or exactly 10:04:00 do not.
            If CDate(myEvent.Item("ALERT_DATE")) < Now.AddMinutes(4) And CDate(myEvent.Item("ALERT_DATE")) > Now Then
                ' Items are numbered from 1 in the order the table returns them, e.g. "
                ' 1、title".
                myliststr = myliststr & "   " & i & "、" & myEvent.Item("TITLE").ToString & vbCrLf
                rowNo += 1
                i += 1
            End If
        Next
        If myliststr <> "" Then
            NotifyIcon1.BalloonTipTitle = "美酷伴侣提醒您！"
            NotifyIcon1.BalloonTipText = "现在有以下事件   " + vbCrLf + "   请及时处理：" + vbCrLf + myliststr
            If isOpen Then NotifyIcon1.ShowBalloonTip(600000)
        End If
    End Sub

    ''' <summary>
    ''' Same selection as SJTX, but used from the menu item: it also shows an explicit "no pending
    ''' events" balloon when nothing falls in the window.
    ''' </summary>
    Public Sub SJTX1(ByVal isOpen As Boolean, ByVal myShiJian As DataTable)
        Dim myliststr As String = ""
        Dim rowNo As Integer = 0 '行序号
        Dim i As Integer = 1 '显示序号
        Dim myEvent As DataRow
        Dim myEvents As DataTable = LORRIDEX.MK.GetExpireEvents
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        For Each myEvent In myEvents.Rows
            If CDate(myEvent.Item("ALERT_DATE")) < Now.AddMinutes(4) And CDate(myEvent.Item("ALERT_DATE")) > Now Then
                myliststr = myliststr & "   " & i & "、" & myEvent.Item("TITLE") & vbCrLf
                rowNo += 1
                i += 1
            End If
        Next
        If myliststr <> "" Then
            NotifyIcon1.BalloonTipTitle = "美酷伴侣提醒您！"
            NotifyIcon1.BalloonTipText = "现在有以下事件   " + vbCrLf + "   请及时处理：" + vbCrLf + myliststr
            If isOpen Then NotifyIcon1.ShowBalloonTip(8000)
        Else
            NotifyIcon1.BalloonTipTitle = "事件提醒"
            NotifyIcon1.BalloonTipText = "   目前没有未处理事件   "
            If isOpen Then NotifyIcon1.ShowBalloonTip(4000)
        End If
    End Sub

    ''' <summary>
    ''' Uses the myShiJian field loaded at construction rather than a fresh query; Timer1 calls it
    ''' once on its third tick.
    ''' </summary>
    Public Sub SJTX2(ByVal isOpen As Boolean)
        Dim myliststr As String = ""
        Dim rowNo As Integer = 1 '行序号
        Dim i As Integer = 1 '显示序号
        Dim myEvent As DataRow

        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        For Each myEvent In myShiJian.Rows
            If CDate(myEvent.Item("ALERT_DATE")) < Now.AddMinutes(4) And CDate(myEvent.Item("ALERT_DATE")) > Now Then
                myliststr = myliststr & "   " & i & "、" & myEvent.Item("TITLE") & vbCrLf
                rowNo += 1
                i += 1
            End If
        Next
        If myliststr <> "" Then
            NotifyIcon1.BalloonTipTitle = "美酷伴侣提醒您！"
            NotifyIcon1.BalloonTipText = "现在有以下事件   " + vbCrLf + "   请及时处理：" + vbCrLf + myliststr
            If isOpen Then NotifyIcon1.ShowBalloonTip(8000)
        Else
            NotifyIcon1.BalloonTipTitle = "事件提醒"
            NotifyIcon1.BalloonTipText = "   目前没有未处理事件   "
            If isOpen Then NotifyIcon1.ShowBalloonTip(4000)
        End If
    End Sub

    ''' <summary>
    ''' Reservation counterpart of SJTX: lists member name, mobile number and product for
    ''' reservations due within four minutes, and stays silent when none are due.
    ''' </summary>
    Public Sub SJyy(ByVal isOpen As Boolean, ByVal myShiJian3 As DataTable)
        Dim myliststr As String = ""
        Dim rowNo As Integer = 0 '行序号
        Dim i As Integer = 1 '显示序号
        Dim myEvent As DataRow
        Dim myEvents As DataTable = LORRIDEX.MK.GetExpireyuyue
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        For Each myEvent In myEvents.Rows
            If CDate(myEvent.Item("ALERT_DATE")) < Now.AddMinutes(4) And CDate(myEvent.Item("ALERT_DATE")) > Now Then
                myliststr = myliststr & "   " & i & "、" & myEvent.Item("MEMBER_NAME").ToString & "  " & myEvent.Item("MOBILE_NO").ToString & "  " & myEvent.Item("PRODUCT_NAME").ToString & vbCrLf
                rowNo += 1
                i += 1
            End If
        Next
        If myliststr <> "" Then
            NotifyIcon1.BalloonTipTitle = "美酷伴侣提醒您！"
            NotifyIcon1.BalloonTipText = "如需查看更多预约请选择：实用工具-预约管理" + vbCrLf + "现在有以下预约信息   " + vbCrLf + "   请及时处理：" + vbCrLf + myliststr
            If isOpen Then NotifyIcon1.ShowBalloonTip(600000)
        End If
    End Sub
    ''' <summary>
    ''' Timer1's fourth-tick version of SJyy, which also reports when there are no reservations.
    ''' </summary>
    Public Sub SJyy1(ByVal isOpen As Boolean)
        Dim myliststr As String = ""
        Dim rowNo As Integer = 0 '行序号
        Dim i As Integer = 1 '显示序号
        Dim myEvent As DataRow
        Dim myEvents As DataTable = LORRIDEX.MK.GetExpireyuyue
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        For Each myEvent In myEvents.Rows
            If CDate(myEvent.Item("ALERT_DATE")) < Now.AddMinutes(4) And CDate(myEvent.Item("ALERT_DATE")) > Now Then
                myliststr = myliststr & "   " & i & "、" & myEvent.Item("MEMBER_NAME").ToString & "  " & myEvent.Item("MOBILE_NO").ToString & "  " & myEvent.Item("PRODUCT_NAME").ToString & vbCrLf
                rowNo += 1
                i += 1
            End If
        Next
        If myliststr <> "" Then
            NotifyIcon1.BalloonTipTitle = "美酷伴侣提醒您！"
            NotifyIcon1.BalloonTipText = "如需查看更多预约请选择：实用工具-预约管理" + vbCrLf + "现在有以下预约信息   " + vbCrLf + "   请及时处理：" + vbCrLf + myliststr
            If isOpen Then NotifyIcon1.ShowBalloonTip(30000)
        Else
            NotifyIcon1.BalloonTipTitle = "预约提醒！"
            NotifyIcon1.BalloonTipText = "   目前没有预约信息   "
            If isOpen Then NotifyIcon1.ShowBalloonTip(4000)
        End If
    End Sub
    Private Sub 打开窗口ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开窗口ToolStripMenuItem.Click
        If Me.Visible Then
            Me.Visible = False
            打开窗口ToolStripMenuItem.Text = "打开窗口"
        Else
            Me.Visible = True
            打开窗口ToolStripMenuItem.Text = "关闭窗口"
        End If
    End Sub

    Private Sub 查看库存提醒ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查看库存提醒ToolStripMenuItem.Click
        ZDKC(True)
    End Sub

    Private Sub 退出系统ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出系统ToolStripMenuItem.Click
        isClose = True
        Close()
    End Sub

    ''' <summary>
    ''' Raised by both ShengRiTiXing and huiyuanyuyuetixing; in either case only the birthday box's
    ''' state decides whether SRTX prepares its text.
    ''' </summary>
    Private Sub ShengRiTiXing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShengRiTiXing.CheckedChanged, huiyuanyuyuetixing.CheckedChanged
        If ShengRiTiXing.Checked Then
            SRTX(False)
        End If
    End Sub

    Private Sub 查看生日提醒ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查看生日提醒ToolStripMenuItem.Click
        SRTX(True)
    End Sub

    Private Sub ShiJIanTiXin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShiJIanTiXin.CheckedChanged
        If ShiJIanTiXin.Checked Then
            SJTX(False, myShiJian)
        End If
    End Sub

    Private Sub 查看事件提醒ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查看事件提醒ToolStripMenuItem.Click
        SJTX1(True, myShiJian)
    End Sub

    Private Sub BaoCunSheZi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaoCunSheZi.Click
        ' The keys are the same sys_info column names MainForm_Load reads, so saved states
        ' reappear in the same boxes on the next start.
        Dim myHash As New Hashtable
        myHash.Add("Is_updata", ShuJuGengXin.Checked)
        myHash.Add("Is_AutoFrom", LaiDianTanPin.Checked)
        myHash.Add("Is_STOCK", ZuiDiKuCun.Checked)
        myHash.Add("Is_Birthday", ShengRiTiXing.Checked)
        myHash.Add("Is_Event", ShiJIanTiXin.Checked)
        myHash.Add("Is_Bark", ShuJuBeiFen.Checked)
        myHash.Add("Is_OnLine", ZaiXianShenJi.Checked)
        myHash.Add("Is_Reservation", huiyuanyuyuetixing.Checked)
        Dim mycb As New CallaFen.CallaFen(OleConn, "sys_info")
        ' An empty condition is passed, and the eight flags are written in a single call.
        mycb.Update(myHash, "")
        mycb = Nothing
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick runs one reminder in turn: stock on tick 1, birthdays on 2, the
        ' construction-time events on 3, reservations on 4.
        If i = 1 Then
            ZDKC(True)
        End If
        If i = 2 Then
            SRTX(True)
        End If
        If i = 3 Then
            SJTX2(True)
        End If
        If i = 4 Then
            SJyy1(True)
        End If
        ' The fifth tick disables the timer, so the start-up sequence runs only once per form
        ' instance.
        If i > 4 Then
            Timer1.Enabled = False
        End If

        i += 1
    End Sub

    Private Sub ZaiXianShenJi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZaiXianShenJi.CheckedChanged
        If ZaiXianShenJi.Checked Then
            ' Shell has its own Try, so a missing updater.exe does not stop dakai from running.
            Try
                Shell("updater.exe", AppWinStyle.NormalFocus)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information)
            End Try
            Try
                ' dakai catches its own errors, so this outer handler only adds a second message
                ' if something escapes it.
                dakai()
            Catch ex As Exception
                MsgBox("    对不起，没有找到程序帮助文件,点击确认继续！   ", MsgBoxStyle.Information, "帮助文件错误")
            End Try
        End If
    End Sub

    Public Sub bangzu()
        Shell("Help.exe", AppWinStyle.NormalFocus)
    End Sub
    ''' <summary>
    ''' Shows the help program only when the marker file starts with the expected flag.
    ''' </summary>
    Public Sub dakai()
        Try
            ' The file is read as gb2312 text and treated as plain text despite its extension.
            Dim s As String = File.ReadAllText(Application.StartupPath + "\\Prompt.dll", System.Text.Encoding.GetEncoding("gb2312")) '读取使用帮助EXE文件
            ' Mid is 1-based and takes 16 characters, one more than the 15-character flag; Trim
            ' drops a trailing space or line break. For example, "{DONOTSHOW=""Y""}" followed by
            ' CR LF gives the flag plus CR, which trims to an exact match.
            Dim c As String = Mid(s, 1, 16)
            If c.Trim() = "{DONOTSHOW=""Y""}" Then
                bangzu()
            End If
        Catch ex As Exception
            MsgBox("    对不起，没有找到程序帮助文件！   ", MsgBoxStyle.Information, "帮助文件错误")
            ' Because isClose is False at this point, this Close call hides the window to the tray
            ' instead of ending the program.
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Each tick checks events and reservations. Both calls write to the same NotifyIcon, so a
    ''' reservation balloon replaces an event balloon shown just before it.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        SJTX(True, myShiJian)
        SJyy(True, myShiJian3)
    End Sub
End Class
