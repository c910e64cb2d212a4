Imports DevComponents.DotNetBar.Controls
Imports System.Management
Imports System.IO
Imports System.Text
Imports MySql.Data.MySqlClient

''' <summary>
''' Shared helpers for a Windows Forms shop application. They check the registration code against a
''' remote MySQL table and a local Access database, and keep the local per-feature permission fields
''' synced or cleared. They also open a cash drawer, fill combo boxes from local tables, queue SQL
''' for later sending, and format money and SMS counts. For registration, Sn splits the stored
''' Reg_No into three 18-character parts, and those parts build the WHERE clause for shop_quanxian;
''' isRegUser's result can then be revised by isLocalRegUser. Module fields initialize on first
''' access, reading Sys_Info row 0, and mySQL and myAcc are shared fields that several methods
''' reassign.
''' </summary>
Public Module MK

#Region "校验注册码"


    ''' <summary>
    ''' Return codes: 0 for an unusable registration code or any exception; 3 when no server row
    ''' matches; 7 when the fee marker is missing or the end time has passed; 4 when the bound MAC
    ''' differs; 5 when this machine's MAC was just bound; 6 when the row asks for re-registration;
    ''' 1 when everything passes and the server permissions have been copied locally. mySite
    ''' receives the matched row so the caller can hand it to isLocalRegUser.
    ''' </summary>
    Public Function isRegUser(ByRef mySite As DataRow) As Integer
        Try
            Dim myid As New CallaFen.CallaFen(OleConn, "AuthorityTable")
            mySQL = New CallaFen.LanlaLinMySQlDb(mysqlconn, "shop_quanxian")
            Dim isHastab As New Hashtable
            ' Sn returns Nothing unless the trimmed code is 54 characters long. The indexing on
            ' the next line then throws, and the Catch turns that into 0.
            isHastab = Sn(myloadSysInfo("Reg_No"))
            ' Or evaluates all three tests without short-circuiting. An empty part of the code
            ' also gives 0.
            If isHastab("Site_No") = "" Or isHastab("Head_Office") = "" Or isHastab("Branch_Office") = "" Then
                Return 0
            End If
            ' Each part is escaped before being spliced in. The same clause serves both the Find
            ' below and the MacAddress Update further down, so both touch the same server row.
            Dim sql As String = " Site_No='" & MySqlHelper.EscapeString(isHastab("Site_No").ToString) & "' and Head_Office='" & MySqlHelper.EscapeString(isHastab("Head_Office").ToString) & "' and Branch_Office='" & MySqlHelper.EscapeString(isHastab("Branch_Office").ToString) & "'"
            Dim dt As DataTable = mySQL.Find("", sql, "")
            Dim ht As New Hashtable
            Dim macstr As String = ""
            If dt.Rows.Count > 0 Then
                mySite = dt.Rows(0)
                Dim result As Integer = 1

                Dim ttt As New DataTable
                ttt = myid.Find("", "", "")


                ' mianfeiquanxian decodes the server row's SHOUFEIQUAN field. Without the positive
                ' marker, the local permissions are wiped and 7 is returned at once.
                If mianfeiquanxian(mySite) Then
                    ' The local ValDate is refreshed from the server end time only when it is
                    ' non-empty and differs as a short date; an empty local ValDate is left
                    ' untouched.
                    If myloadSysInfo("ValDate").ToString <> "" And myloadSysInfo("ValDate").ToString <> StrToTime(mySite("endTime")).ToShortDateString Then
                        Dim ht2 As New Hashtable
                        ht2.Add("ValDate", StrToTime(mySite("endTime")).ToString)
                        myif.Update(ht2, "")
                        ht2 = Nothing
                    End If
                    Dim ddd As Object
                    ' DateDiff with "d" counts day boundaries from now to the end date. For
                    ' example, today the 10th and an end date of the 15th gives 5.
                    ddd = DateDiff("d", Now, StrToTime(mySite("endTime")).ToShortDateString)

                    ' ddd holds a Long inside an Object, so comparing it with the strings "0" and
                    ' "7" is done numerically by late binding. A remaining span of 0 through 7
                    ' days inclusive shows the reminder dialog.
                    If ddd >= "0" And ddd <= "7" Then
                        daoqi1.Label.Text = "亲爱的客户您好，您的软件空间租用还有 " & ddd & " 天到期，请尽快续费；" & Chr(13) & "过期后将自动转成免费版！"
                        ' ShowDialog blocks the check until the user closes the shared reminder
                        ' form.
                        daoqi1.ShowDialog()

                    End If
                    ' An expired end time clears the permissions and sets 7, but execution
                    ' continues, so the ClearRegister test below can still turn it into 6.
                    If StrToTime(mySite("endTime")) < Now Then
                        qingchu()
                        result = 7
                    Else
                        ' getMac yields at most one address, so macstr is either that address or
                        ' empty. If getMac failed and returned Nothing, Count throws here and the
                        ' Catch returns 0.
                        Dim macaddressList As ArrayList = getMac()
                        If macaddressList.Count > 0 Then
                            macstr = macaddressList(macaddressList.Count - 1)
                        End If
                        ' When the server row has no MAC yet and no clear is pending, this
                        ' machine's address is written to the server row and 5 is returned. Later
                        ' runs on other machines then get 4.
                        If mySite("MacAddress").ToString = "" Then
                            If mySite("ClearRegister").ToString <> "YES" Then
                                ht.Add("MacAddress", macstr)
                                mySQL.Update(ht, sql)
                                result = 5
                            End If
                        Else
                            If mySite("MacAddress").ToString <> macstr Then
                                result = 4
                            End If
                        End If
                    End If
                    ' ClearRegister YES takes priority over every earlier outcome, including 7, 4
                    ' and 5.
                    If mySite("ClearRegister").ToString = "YES" Then
                        result = 6
                    End If
                    If result = 1 Then

                        ' Only the fully valid path copies the server's encoded permission fields
                        ' into the local AuthorityTable.
                        yubengdiyizhi(mySite)
                        Return 1

                    Else
                        Return result
                    End If
                Else
                    qingchu()
                    Return 7
                End If
            Else
                Return 3
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Resets the server row's machine binding when ClearRegister is YES: it blanks MacAddress and
    ''' sets ClearRegister back to NO. The next isRegUser call on any machine then binds afresh and
    ''' returns 5. Every error is swallowed, including an invalid code or no matching row at
    ''' Rows(0).
    ''' </summary>
    Public Sub xiugaifuwu()
        Try
            mySQL = New CallaFen.LanlaLinMySQlDb(mysqlconn, "shop_quanxian")
            Dim ht3 As New Hashtable
            ht3 = Sn(myloadSysInfo("Reg_No"))
            Dim tiaoj As String = " Site_No='" & MySqlHelper.EscapeString(ht3("Site_No").ToString) & "' and Head_Office='" & MySqlHelper.EscapeString(ht3("Head_Office").ToString) & "' and Branch_Office='" & MySqlHelper.EscapeString(ht3("Branch_Office").ToString) & "'"
            Dim dt As DataTable = mySQL.Find("", tiaoj, "")
            Dim ht As New Hashtable
            Dim row As DataRow
            row = dt.Rows(0)
            If row("ClearRegister").ToString = "YES" Then
                ht.Add("MacAddress", "")
                ht.Add("ClearRegister", "NO")
                mySQL.Update(ht, tiaoj)
            End If
            ht3 = Nothing
            ht = Nothing
        Catch ex As Exception

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Win32 CreateFile access and disposition values. &amp;H80000000 is negative as an Integer but
    ''' carries the same bit pattern the API expects.
    ''' </summary>
    Private Const GENERIC_READ As Integer = &H80000000
    Private Const GENERIC_WRITE As Integer = &H40000000
    Private Const OPEN_EXISTING As Integer = 3
    ''' <summary>
    ''' ANSI CreateFile. On failure it returns INVALID_HANDLE_VALUE, which is -1, and that is what
    ''' OpenMoneyBox tests each port handle against.
    ''' </summary>
    Public Declare Function CreateFile Lib "kernel32" Alias "CreateFileA" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As Integer, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As IntPtr
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As IntPtr) As Boolean
    Private yhflag As Object = 0
    ''' <summary>
    ''' The Access database is expected beside the executable. All CallaFen instances in this module
    ''' share this one OleConn.
    ''' </summary>
    Public DbName As String = Application.StartupPath & "\MkData.mdb"
    Public Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DbName
    Public OleConn As New OleDbConnection(Connstr)
    Public ICO As New CallaFen.Cini
    Private myAcc As CallaFen.CallaFen
    Private mySQL As CallaFen.LanlaLinMySQlDb
    ''' <summary>
    ''' Pooling is off and the gb2312 charset is used for Chinese text. Every server lookup in this
    ''' module goes through the single connection built from this string.
    ''' </summary>
    Public mysqlconnStr As String = String.Format("server={0};user id={1}; password={2}; database=mksytem_manager; pooling=false;charset=gb2312", "crm-db.example", "crm_user", "YOUR_DB_PASSWORD")
    Private mysqlconn As New MySqlConnection(mysqlconnStr)
    ''' <summary>
    ''' Field initializers run in textual order on first use of the module, so this read happens
    ''' after OleConn exists. If Sys_Info has no rows, the module fails to initialize.
    ''' </summary>
    Private myloadSysInfo As DataRow = loadSysInfo()
    Private daoqi1 As New daoqitixing1
    Private myif As New CallaFen.CallaFen(OleConn, "SYS_INFO")
    Private ht As New Hashtable
    ''' <summary>
    ''' dt and ac are read once at initialization, so ac keeps the startup Reg_No. Changes made to
    ''' Sys_Info later are not seen through ac or myloadSysInfo, whereas loadSysInfo rereads the
    ''' table.
    ''' </summary>
    Private dt As DataTable = myif.Find("", "", "")
    Private ac As String = dt.Rows(0)("Reg_No").ToString

    ''' <summary>
    ''' All three parallel ports are opened up front. If Openthebox is "Y", the five command bytes
    ''' go to the first port that opened, tried in the order LPT1, LPT2, LPT3. If it is "N", the
    ''' same bytes go as raw data to the default Windows printer, and any other value sends nothing.
    ''' The Boolean result is never assigned, so callers always receive False.
    ''' </summary>
    Public Function OpenMoneyBox() As Boolean
        Dim lpt1Ptr, lpt2Ptr, lpt3Ptr As IntPtr
        lpt1Ptr = CreateFile("LPT1", GENERIC_READ Or GENERIC_WRITE, 0, 0, OPEN_EXISTING, 0, 0)
        lpt2Ptr = CreateFile("LPT2", GENERIC_READ Or GENERIC_WRITE, 0, 0, OPEN_EXISTING, 0, 0)
        lpt3Ptr = CreateFile("LPT3", GENERIC_READ Or GENERIC_WRITE, 0, 0, OPEN_EXISTING, 0, 0)
        Try


            If myloadSysInfo("Openthebox").ToString = "Y" Then

                If lpt1Ptr.ToInt32 = -1 Then
                    If lpt2Ptr.ToInt32 = -1 Then
                        If lpt3Ptr.ToInt32 = -1 Then
                            MsgBox("没有打开钱箱,没有连接打印机或者打印机端口不对,请检查设置！")
                        Else
                            ' ownsHandle is False, so closing the stream leaves the native handle
                            ' open. The Finally block releases it with CloseHandle.
                            Dim MyIOStream As FileStream = New FileStream(lpt3Ptr, FileAccess.ReadWrite, False)
                            Dim MySReader As StreamReader = New StreamReader(MyIOStream)
                            Dim MySWriter As StreamWriter = New StreamWriter(MyIOStream, System.Text.Encoding.Default)
                            MySWriter.Write(Chr(&H1B) & Chr(&H70) & Chr(&H0) & Chr(&H3C) & Chr(&HFF))
                            ' Closing the writer flushes the bytes to the port before the stream
                            ' is closed.
                            MySWriter.Close()
                            MyIOStream.Close()
                        End If
                    Else
                        Dim MyIOStream As FileStream = New FileStream(lpt2Ptr, FileAccess.ReadWrite, False)
                        Dim MySReader As StreamReader = New StreamReader(MyIOStream)
                        Dim MySWriter As StreamWriter = New StreamWriter(MyIOStream, System.Text.Encoding.Default)
                        MySWriter.Write(Chr(&H1B) & Chr(&H70) & Chr(&H0) & Chr(&H3C) & Chr(&HFF))
                        MySWriter.Close()
                        MyIOStream.Close()
                    End If
                Else
                    Dim MyIOStream As FileStream = New FileStream(lpt1Ptr, FileAccess.ReadWrite, False)
                    Dim MySReader As StreamReader = New StreamReader(MyIOStream)
                    Dim MySWriter As StreamWriter = New StreamWriter(MyIOStream, System.Text.Encoding.Default)
                    MySWriter.Write(Chr(&H1B) & Chr(&H70) & Chr(&H0) & Chr(&H3C) & Chr(&HFF))
                    MySWriter.Close()
                    MyIOStream.Close()
                End If
            End If
            If myloadSysInfo("Openthebox").ToString = "N" Then
                Dim pr As New System.Drawing.Printing.PrintDocument()
                ' A fresh PrintDocument reports the default printer's name.
                Dim prtName As String = pr.PrinterSettings.PrinterName
                ' "p" and "<" are the characters 0x70 and 0x3C, so this string carries the same
                ' five characters as the port writes above.
                Dim s = Chr(&H1B) & "p" & Chr(0) & "<" & Chr(&HFF)
                RawPrinterHelper.SendStringToPrinter(prtName, s)
            End If
        Catch
            ' Shown for any exception, including a missing Openthebox column or a failed raw
            ' print.
            MsgBox("没有打开钱箱,没有连接打印机或者打印机端口不对,请检查设置！")
        Finally
            ' Only handles that actually opened are closed; a -1 handle is skipped.
            If lpt1Ptr.ToInt32 <> -1 Then CloseHandle(lpt1Ptr)
            If lpt2Ptr.ToInt32 <> -1 Then CloseHandle(lpt2Ptr)
            If lpt3Ptr.ToInt32 <> -1 Then CloseHandle(lpt3Ptr)
        End Try

    End Function

    ''' <summary>
    ''' Returns column wangszd from the server sys_info row for the stored registration code. It
    ''' returns "" when shop_quanxian has no matching row or anything throws, and "无" when the
    ''' registration exists but sys_info has no row. The same WHERE clause is reused, so sys_info
    ''' must carry Site_No, Head_Office and Branch_Office columns.
    ''' </summary>
    Public Function chaxun(ByVal wangszd As String) As String
        Try
            mySQL = New CallaFen.LanlaLinMySQlDb(mysqlconn, "shop_quanxian")
            Dim mysql2 As New CallaFen.LanlaLinMySQlDb(mysqlconn, "sys_info")
            Dim ht As New Hashtable
            Dim zhi As String = ""

            ht = Sn(myloadSysInfo("Reg_No"))
            Dim tiaoj As String = " Site_No='" & MySqlHelper.EscapeString(ht("Site_No").ToString) & "' and Head_Office='" & MySqlHelper.EscapeString(ht("Head_Office").ToString) & "' and Branch_Office='" & MySqlHelper.EscapeString(ht("Branch_Office").ToString) & "'"
            Dim dt As New DataTable
            dt = mySQL.Find("", tiaoj, "")
            If dt.Rows.Count > 0 Then
                Dim dt2 As DataTable = mysql2.Find("", tiaoj, "")
                If dt2.Rows.Count > 0 Then
                    Dim row As DataRow
                    row = dt2.Rows(0)
                    ' A DBNull value cannot be assigned to a String, so it throws and the Catch
                    ' returns "".
                    zhi = row(wangszd)
                    Return zhi
                Else
                    Return "无"
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Checks a caller-supplied code rather than the stored one. A code that isn't 54 characters
    ''' makes Sn return Nothing, and the resulting exception gives False.
    ''' </summary>
    Public Function chaxunsjkzcm(ByVal regno As String) As Boolean
        Try
            chaxunsjkzcm = False
            mySQL = New CallaFen.LanlaLinMySQlDb(mysqlconn, "shop_quanxian")
            Dim ht As New Hashtable
            Dim dt As DataTable
            ht = Sn(regno)
            Dim tiaoj As String = " Site_No='" & MySqlHelper.EscapeString(ht("Site_No").ToString) & "' and Head_Office='" & MySqlHelper.EscapeString(ht("Head_Office").ToString) & "' and Branch_Office='" & MySqlHelper.EscapeString(ht("Branch_Office").ToString) & "'"
            dt = New DataTable
            dt = mySQL.Find("", tiaoj, "")
            If dt.Rows.Count > 0 Then
                chaxunsjkzcm = True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
#Region "加载积分"
    Public FwList As New ListViewEx
    Public FwList1 As New DataGridViewX
    Public SHOPPINGGUIDE As New ComboBoxEx
    ''' <summary>
    ''' Fills the combo with guide names and keeps each row in the item's Tag. The first item is
    ''' selected when any rows exist.
    ''' </summary>
    Public Sub Load_Shopping_GUIDE(ByVal GUIDE As ComboBoxEx)
        Dim myid As New CallaFen.CallaFen(OleConn, "Shopping_GUIDE")
        Dim dt As New DataTable
        dt = myid.Find("", "", "")
        GUIDE.Items.Clear()
        For Each row As DataRow In dt.Rows
            Dim item As New DevComponents.Editors.ComboItem
            item.Text = row("GUIDE_NAME").ToString
            item.Tag = row
            GUIDE.Items.Add(item)
        Next
        If dt.Rows.Count > 0 Then GUIDE.SelectedIndex = 0
        myid = Nothing
        dt = Nothing
    End Sub
#End Region

#Region "校验本地注册码"

    ''' <summary>
    ''' Revises the server result using local data; states other than 0 and 5 pass through
    ''' unchanged. For 0 it checks, when UserType is 1 and a code is stored, the code length, the
    ''' local fee marker, ValDate and the bound MAC; otherwise it falls back to msn. For 5 it
    ''' records the server end time, UserType 1 and this machine's MAC locally, which the offline
    ''' checks on later runs depend on.
    ''' </summary>
    Public Function isLocalRegUser(ByVal Site As DataRow, ByVal RegUserState As Integer) As Integer
        Try
            isLocalRegUser = RegUserState
            If RegUserState = 0 Or RegUserState = 5 Then
                myAcc = New CallaFen.CallaFen(OleConn, "Sys_Info")
                Dim myid As New CallaFen.CallaFen(OleConn, "AuthorityTable")
                ' Both tables must have at least one row; Rows(0) on an empty table throws, and
                ' the Catch returns 0.
                Dim mySys As DataRow = myAcc.Find("", "", "").Rows(0)
                Dim myDataset As DataRow = myid.Find("", "", "").Rows(0)

                Dim ht As New Hashtable

                Dim macstr As String = ""
                Dim macaddressList As ArrayList = getMac()
                If macaddressList.Count > 0 Then
                    macstr = macaddressList(macaddressList.Count - 1)
                End If

                If RegUserState = 0 Then
                    If mySys("UserType").ToString = "1" And ac <> "" Then
                        ' A 54-character code with the positive marker in the local Whether_Charge
                        ' gives 1. With the right length but no marker it gives 7, and any other
                        ' length gives 3.
                        If Len(Trim(ac)) = 54 And mianfeibeidi(myDataset) Then
                            isLocalRegUser = 1
                        Else

                            If Len(Trim(ac)) = 54 And Not mianfeibeidi(myDataset) Then
                                isLocalRegUser = 7
                            Else
                                isLocalRegUser = 3
                            End If
                        End If
                        ' These two tests run after the one above and override it in order. Expiry
                        ' clears permissions and gives 7, then a MAC mismatch gives 4 even after
                        ' an expiry.
                        If mySys("ValDate") < Now Then
                            qingchu()
                            isLocalRegUser = 7
                        End If
                        If mySys("MAC") <> macstr Then
                            isLocalRegUser = 4
                        End If

                    Else
                        ' msn can be called twice, and each call rereads the file.
                        If msn() And mianfeibeidi(myDataset) Then
                            Return 1
                        ElseIf msn() And Not mianfeibeidi(myDataset) Then
                            Return 7
                        Else
                            Return 3
                        End If
                    End If
                End If

                If RegUserState = 5 Then
                    ht.Add("ValDate", StrToTime(Site("endTime")).ToString)
                    ht.Add("UserType", 1)
                    ht.Add("MAC", macstr)
                    myAcc.Update(ht, "")
                    Return 5
                End If

            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region
#Region "本机注册"
    ''' <summary>
    ''' Reads office.exe in the startup folder as text, one comma-separated list of numbers per
    ''' line. Each number is turned into a character, and the line's characters are concatenated and
    ''' compared with the stored code ac. The result is True at the first matching line.
    ''' File.OpenRead throws when the file is missing, and since there is no Catch here, the
    ''' caller's Catch handles it; isLocalRegUser then returns 0.
    ''' </summary>
    Public Function msn() As Boolean
        msn = False
        Dim s As String
        Dim fls As FileStream = File.OpenRead(Application.StartupPath & "\" & "office.exe")
        Dim sr As New System.IO.StreamReader(fls)
        s = ""
        Dim str As String
        While sr.Peek > -1                                         '把文件中的信息全部读取出来。
            str = sr.ReadLine()
            Dim line As String
            line = str
            Dim strSplitLine() As String
            Dim delString As String
            delString = ","
            strSplitLine = line.Split(delString)                    '将要解的数用逗号(,)分割，放进strSplitLine数组中
            ' An empty stored code ends the search with False.
            If ac = "" Then Exit Function
            Dim intCounter As Integer
            For intCounter = 0 To strSplitLine.Length - 1
                If strSplitLine(intCounter) <> "" Then
                    ' The constants -13 + 7 - 18 net to -24, so each field v becomes ((v - 17) / 5
                    ' - 24) / 5. Chr converts that Double to an integer character code, and a
                    ' non-numeric field throws.
                    s = s & Trim(Chr(((CType(strSplitLine(intCounter), Double) - 17) / 5 - 13 + 7 - 18) / 5))
                End If
            Next intCounter
            ' The whole decoded line must equal the code; s is reset either way before the next
            ' line.
            If s = ac Then
                msn = True
                s = Nothing
                Exit While
            Else
                s = Nothing
            End If
        End While
        sr.Close()
        fls.Close()
    End Function
#End Region
#Region "收费权限"
    ''' <summary>
    ''' Reads the first 28 characters of SHOUFEIQUAN as seven 4-character numbers. Each becomes a
    ''' character via (v / 17 + 7) / 5 - 13, and the result is True when the joined text contains
    ''' the positive marker. A short or non-numeric field makes CDbl throw, the exception is
    ''' swallowed, and the result stays False. Text with neither marker also gives False.
    ''' </summary>
    Public Function mianfeiquanxian(ByVal shoufeiqx As DataRow) As Boolean
        Try
            Dim m As Integer
            Dim i As Integer = 1
            Dim s, str As String
            str = ""
            s = ""
            mianfeiquanxian = False
            For m = 1 To 7
                str = Trim(Chr((CDbl(Mid(shoufeiqx("SHOUFEIQUAN").ToString, i, 4)) / 17 + 7) / 5 - 13))
                i = i + 4
                s = s & str
            Next
            If InStr(Trim(s), "YESSFQX") > 0 Then
                mianfeiquanxian = True
            Else
                If InStr(Trim(s), "NOSFQX") > 0 Then
                    Return False
                End If
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Applies the same decoding to the local Whether_Charge column. yubengdiyizhi copies that
    ''' column from the server's SHOUFEIQUAN, so after a sync both checks agree.
    ''' </summary>
    Public Function mianfeibeidi(ByVal shoufeiqx As DataRow) As Boolean
        Try
            Dim m As Integer
            Dim i As Integer = 1
            Dim s, str As String
            str = ""
            s = ""
            mianfeibeidi = False
            For m = 1 To 7
                str = Trim(Chr((CDbl(Mid(shoufeiqx("Whether_Charge").ToString, i, 4)) / 17 + 7) / 5 - 13))
                i = i + 4
                s = s & str
            Next
            If InStr(Trim(s), "YESSFQX") > 0 Then
                mianfeibeidi = True
            Else
                If InStr(Trim(s), "NOSFQX") > 0 Then
                    Return False
                End If
            End If
        Catch ex As Exception

        End Try
    End Function
#End Region
#Region "月份费"
    ''' <summary>
    ''' Copies each encoded permission from the server row into the local AuthorityTable. A field
    ''' goes into the update table only when the local value is empty or differs, and all changes
    ''' are then written with one Update. Any exception, such as a missing server column, is
    ''' swallowed, leaving the local table as it was.
    ''' </summary>
    Public Sub yubengdiyizhi(ByVal shifengshoufei As DataRow)
        Try

            Dim shoufei As New CallaFen.CallaFen(OleConn, "AuthorityTable")
            Dim ht As New Hashtable
            Dim ttt As New DataTable
            ttt = shoufei.Find("", "", "")
            If ttt.Rows.Count > 0 Then
                Dim shouquan As String = ttt.Rows(0)("Whether_Charge").ToString
                If shouquan = "" Or shouquan <> shifengshoufei("SHOUFEIQUAN").ToString Then
                    ht.Add("Whether_Charge", shifengshoufei("SHOUFEIQUAN").ToString)
                End If
                If ttt.Rows(0)("Operator").ToString = "" Or ttt.Rows(0)("Operator").ToString <> shifengshoufei("CAOZHOUYUAN").ToString Then
                    ht.Add("Operator", shifengshoufei("CAOZHOUYUAN").ToString)
                End If
                If ttt.Rows(0)("Phased").ToString = "" Or ttt.Rows(0)("Phased").ToString <> shifengshoufei("FENJIEDUAN").ToString Then
                    ht.Add("Phased", shifengshoufei("FENJIEDUAN").ToString)
                End If
                If ttt.Rows(0)("Commodity_profits").ToString = "" Or ttt.Rows(0)("Commodity_profits").ToString <> shifengshoufei("SHANGPINGLIREN").ToString Then
                    ht.Add("Commodity_profits", shifengshoufei("SHANGPINGLIREN").ToString)
                End If
                If ttt.Rows(0)("Reservation_Management").ToString = "" Or ttt.Rows(0)("Reservation_Management").ToString <> shifengshoufei("YEYUEGUANLI").ToString Then
                    ht.Add("Reservation_Management", shifengshoufei("YEYUEGUANLI").ToString)
                End If
                If ttt.Rows(0)("Return_customers").ToString = "" Or ttt.Rows(0)("Return_customers").ToString <> shifengshoufei("KEHUHUIFANG").ToString Then
                    ht.Add("Return_customers", shifengshoufei("KEHUHUIFANG").ToString)
                End If
                If ttt.Rows(0)("Return_visit_details").ToString = "" Or ttt.Rows(0)("Return_visit_details").ToString <> shifengshoufei("HUIFANGMINGXI").ToString Then
                    ht.Add("Return_visit_details", shifengshoufei("HUIFANGMINGXI").ToString)
                End If
                If ttt.Rows(0)("Test_set").ToString = "" Or ttt.Rows(0)("Test_set").ToString <> shifengshoufei("PIFUCESHISHEZHI").ToString Then
                    ht.Add("Test_set", shifengshoufei("PIFUCESHISHEZHI").ToString)
                End If
                If ttt.Rows(0)("Skin_test").ToString = "" Or ttt.Rows(0)("Skin_test").ToString <> shifengshoufei("PIFUCESHI").ToString Then
                    ht.Add("Skin_test", shifengshoufei("PIFUCESHI").ToString)
                End If
                If ttt.Rows(0)("Test_details").ToString = "" Or ttt.Rows(0)("Test_details").ToString <> shifengshoufei("CESHIMINGXI").ToString Then
                    ht.Add("Test_details", shifengshoufei("CESHIMINGXI").ToString)
                End If
                ' The local Phased_commission column holds the server's ZIDONYUYUE value.
                ' gongnenquanxian reads it back under the key ZIDONYUYUE.
                If ttt.Rows(0)("Phased_commission").ToString = "" Or ttt.Rows(0)("Phased_commission").ToString <> shifengshoufei("ZIDONYUYUE").ToString Then
                    ht.Add("Phased_commission", shifengshoufei("ZIDONYUYUE").ToString)
                End If
                If ttt.Rows(0)("Attendance_Management").ToString = "" Or ttt.Rows(0)("Attendance_Management").ToString <> shifengshoufei("KAOQINGGUANLI").ToString Then
                    ht.Add("Attendance_Management", shifengshoufei("KAOQINGGUANLI").ToString)
                End If
                If ttt.Rows(0)("Memberstoshop_rates").ToString = "" Or ttt.Rows(0)("Memberstoshop_rates").ToString <> shifengshoufei("HUIYUANDAODIAN").ToString Then
                    ht.Add("Memberstoshop_rates", shifengshoufei("HUIYUANDAODIAN").ToString)
                End If
                If ttt.Rows(0)("Package_recharge").ToString = "" Or ttt.Rows(0)("Package_recharge").ToString <> shifengshoufei("TAOCANCHONGZHI").ToString Then
                    ht.Add("Package_recharge", shifengshoufei("TAOCANCHONGZHI").ToString)
                End If
                If ttt.Rows(0)("Export_data").ToString = "" Or ttt.Rows(0)("Export_data").ToString <> shifengshoufei("SUJUDAOCHU").ToString Then
                    ht.Add("Export_data", shifengshoufei("SUJUDAOCHU").ToString)
                End If
                If ttt.Rows(0)("Employees_filing").ToString = "" Or ttt.Rows(0)("Employees_filing").ToString <> shifengshoufei("YUANGONGJIANDANG").ToString Then
                    ht.Add("Employees_filing", shifengshoufei("YUANGONGJIANDANG").ToString)
                End If
                If ttt.Rows(0)("Commission_performance").ToString = "" Or ttt.Rows(0)("Commission_performance").ToString <> shifengshoufei("TICHENGYEJI").ToString Then
                    ht.Add("Commission_performance", shifengshoufei("TICHENGYEJI").ToString)
                End If
                If ttt.Rows(0)("Wages_registration").ToString = "" Or ttt.Rows(0)("Wages_registration").ToString <> shifengshoufei("GONGZIDENGJI").ToString Then
                    ht.Add("Wages_registration", shifengshoufei("GONGZIDENGJI").ToString)
                End If
                If ttt.Rows(0)("Sales_Statistics").ToString = "" Or ttt.Rows(0)("Sales_Statistics").ToString <> shifengshoufei("XIAOSHOUTONGJI").ToString Then
                    ht.Add("Sales_Statistics", shifengshoufei("XIAOSHOUTONGJI").ToString)
                End If
                If ttt.Rows(0)("Commission_details").ToString = "" Or ttt.Rows(0)("Commission_details").ToString <> shifengshoufei("TICHENGMINGXI").ToString Then
                    ht.Add("Commission_details", shifengshoufei("TICHENGMINGXI").ToString)
                End If
                If ttt.Rows(0)("Service_commission").ToString = "" Or ttt.Rows(0)("Service_commission").ToString <> shifengshoufei("FUWUTICHENG").ToString Then
                    ht.Add("Service_commission", shifengshoufei("FUWUTICHENG").ToString)
                End If
                If ttt.Rows(0)("Returns").ToString = "" Or ttt.Rows(0)("Returns").ToString <> shifengshoufei("TUIHUANHUO").ToString Then
                    ht.Add("Returns", shifengshoufei("TUIHUANHUO").ToString)
                End If
                ' One Update call writes every changed field together.
                shoufei.Update(ht, "")
                ht = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "权限"
    ''' <summary>
    ''' Maps a server-side key name to its local AuthorityTable column and decodes the column's
    ''' first 40 characters as ten 4-character numbers. Each block has its own divisor, from 3 for
    ''' Operator to 18 for Returns, and the result is True when the feature's marker appears. An
    ''' empty column, an unknown key or any decoding error gives False. s and i are not reset
    ''' between blocks, but each key matches only one block.
    ''' </summary>
    Public Function gongnenquanxian(ByVal ziduan As String) As Boolean
        Try
            Dim dt As DataTable
            Dim n As Integer
            Dim i As Integer = 1
            Dim s, str As String
            str = ""
            s = ""
            Dim qx As CallaFen.CallaFen
            qx = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "AuthorityTable")
            dt = New DataTable
            dt = qx.Find("", "", "")
            gongnenquanxian = False
            If dt.Rows.Count > 0 Then
                If ziduan = "CAOZHOUYUAN" Then
                    If dt.Rows(0)("Operator").ToString <> "" Then
                        ' Mid returns "" past the end of the string and CDbl("") throws, so a
                        ' column shorter than 40 characters ends in the Catch with False.
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Operator").ToString, i, 4)) / 3 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESCZYSZ") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "FENJIEDUAN" Then
                    If dt.Rows(0)("Phased").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Phased").ToString, i, 4)) / 4 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESFJDSZ") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "SHANGPINGLIREN" Then
                    If dt.Rows(0)("Commodity_profits").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Commodity_profits").ToString, i, 4)) / 5 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESSPLYFX") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "YEYUEGUANLI" Then
                    If dt.Rows(0)("Reservation_Management").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Reservation_Management").ToString, i, 4)) / 6 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESYYGL") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "KEHUHUIFANG" Then
                    If dt.Rows(0)("Return_customers").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Return_customers").ToString, i, 4)) / 7 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESKHHF") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "HUIFANGMINGXI" Then
                    If dt.Rows(0)("Return_visit_details").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Return_visit_details").ToString, i, 4)) / 8 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESKFHFMX") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "PIFUCESHISHEZHI" Then
                    If dt.Rows(0)("Test_set").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Test_set").ToString, i, 4)) / 9 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESPFCSSZ") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "PIFUCESHI" Then

                    If dt.Rows(0)("Skin_test").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Skin_test").ToString, i, 4)) / 10 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESPFCS") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "CESHIMINGXI" Then
                    If dt.Rows(0)("Test_details").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Test_details").ToString, i, 4)) / 11 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESPFCSMX") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If


                If ziduan = "ZIDONYUYUE" Then
                    If dt.Rows(0)("Phased_commission").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Phased_commission").ToString, i, 4)) / 12 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESXFZDYY") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "KAOQINGGUANLI" Then
                    If dt.Rows(0)("Attendance_Management").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Attendance_Management").ToString, i, 4)) / 13 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str

                        Next
                        If InStr(Trim(s), "YESKQGL") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "HUIYUANDAODIAN" Then
                    If dt.Rows(0)("Memberstoshop_rates").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Memberstoshop_rates").ToString, i, 4)) / 14 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESHYDDL") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "TAOCANCHONGZHI" Then
                    If dt.Rows(0)("Package_recharge").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Package_recharge").ToString, i, 4)) / 15 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESTCCZ") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "SUJUDAOCHU" Then
                    If dt.Rows(0)("Export_data").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Export_data").ToString, i, 4)) / 16 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESSJDC") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                ' This block uses the same divisor as mianfeiquanxian but ten groups instead of
                ' seven, so it needs at least 40 characters rather than 28.
                If ziduan = "SHOUFEIQUAN" Then
                    If dt.Rows(0)("Whether_Charge").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Whether_Charge").ToString, i, 4)) / 17 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESSFQX") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "YUANGONGJIANDANG" Then
                    If dt.Rows(0)("Employees_filing").ToString <> "" Then
                        For n = 1 To 10
                            ' The divisor 12 is also used for ZIDONYUYUE, and 13 for both
                            ' KAOQINGGUANLI and TICHENGYEJI; each block has its own marker text.
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Employees_filing").ToString, i, 4)) / 12 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESYGJD") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "TICHENGYEJI" Then
                    If dt.Rows(0)("Commission_performance").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Commission_performance").ToString, i, 4)) / 13 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESTCYJ") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "GONGZIDENGJI" Then
                    If dt.Rows(0)("Wages_registration").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Wages_registration").ToString, i, 4)) / 14 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESYGGZDJ") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "XIAOSHOUTONGJI" Then
                    If dt.Rows(0)("Sales_Statistics").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Sales_Statistics").ToString, i, 4)) / 4 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESYGXSTJ") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "TICHENGMINGXI" Then
                    If dt.Rows(0)("Commission_details").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Commission_details").ToString, i, 4)) / 5 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESCZTCMX") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                If ziduan = "FUWUTICHENG" Then
                    If dt.Rows(0)("Service_commission").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Service_commission").ToString, i, 4)) / 6 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESFWTCMX") > 0 Then
                            gongnenquanxian = True
                        End If
                    Else
                        gongnenquanxian = False
                    End If
                End If
                ' The last block returns directly; the result is the same as setting the function
                ' value.
                If ziduan = "TUIHUANHUO" Then
                    If dt.Rows(0)("Returns").ToString <> "" Then
                        For n = 1 To 10
                            str = Trim(Chr((CDbl(Mid(dt.Rows(0)("Returns").ToString, i, 4)) / 18 + 7) / 5 - 13))
                            i = i + 4
                            s = s & str
                        Next
                        If InStr(Trim(s), "YESTHHH") > 0 Then
                            Return True
                        End If
                    Else
                        Return False
                    End If
                End If
            End If

        Catch
            gongnenquanxian = False
        End Try
    End Function
#End Region
#Region "清除操作权限"
    ''' <summary>
    ''' Blanks all 22 permission columns of the local AuthorityTable. After this, gongnenquanxian
    ''' returns False for every key and mianfeibeidi returns False. isRegUser and isLocalRegUser
    ''' call it on expiry or a failed fee check, and errors are swallowed.
    ''' </summary>
    Public Sub qingchu()
        Try
            Dim qx As CallaFen.CallaFen
            qx = New CallaFen.CallaFen(LORRIDEX.MK.OleConn, "AuthorityTable")
            Dim dt As New DataTable
            dt = qx.Find("", "", "")
            Dim ht As New Hashtable
            If dt.Rows.Count > 0 Then
                ht.Add("Operator", "")
                ht.Add("Phased", "")
                ht.Add("Commodity_profits", "")
                ht.Add("Reservation_Management", "")
                ht.Add("Return_customers", "")
                ht.Add("Return_visit_details", "")
                ht.Add("Test_set", "")
                ht.Add("Skin_test", "")
                ht.Add("Test_details", "")
                ht.Add("Phased_commission", "")
                ht.Add("Attendance_Management", "")
                ht.Add("Memberstoshop_rates", "")
                ht.Add("Package_recharge", "")
                ht.Add("Export_data", "")
                ht.Add("Whether_Charge", "")
                ht.Add("Employees_filing", "")
                ht.Add("Commission_performance", "")
                ht.Add("Wages_registration", "")
                ht.Add("Sales_Statistics", "")
                ht.Add("Commission_details", "")
                ht.Add("Service_commission", "")
                ht.Add("Returns", "")
                qx.Update(ht, "")
                ht = Nothing
            End If
        Catch

        End Try

    End Sub
#End Region
#Region "时间转换"
    ''' <summary>
    ''' Treats the string as a Unix time in seconds. Appending seven zeros multiplies it by 10^7 to
    ''' get 100-nanosecond ticks, which are added to 1970-01-01 after that date is converted to
    ''' local time. For example, "86400" becomes 864000000000 ticks, which is one day, giving
    ''' 1970-01-02 shifted by the local offset. Empty or non-numeric input throws FormatException.
    ''' </summary>
    Public Function StrToTime(ByVal timestamp As String) As DateTime
        Dim local As System.TimeZone = System.TimeZone.CurrentTimeZone
        Dim dt As DateTime = New DateTime(1970, 1, 1)
        dt = local.ToLocalTime(dt)
        Dim lTime As Long = Long.Parse(timestamp & "0000000")
        Dim toNow As System.TimeSpan = New TimeSpan(lTime)
        Return dt.Add(toNow)
    End Function
#End Region
#Region "获取新表中最后一个ID"
    ''' <summary>
    ''' Returns the largest value of the ID field by sorting descending and taking the top row, or 0
    ''' when the table is empty. It reassigns the shared myAcc. A DBNull value, or one that doesn't
    ''' fit in Integer, throws.
    ''' </summary>
    Public Function getLastId(ByVal TableName As String, ByVal IDFieldName As String) As Integer
        getLastId = 0
        myAcc = New CallaFen.CallaFen(OleConn, TableName)
        Dim dt As DataTable
        dt = myAcc.Find("select  top 1 " & IDFieldName & " from  " & TableName & " order by " & IDFieldName & " desc")
        If dt.Rows.Count > 0 Then
            getLastId = CLng(dt.Rows(0)(0))
        End If
    End Function
#End Region

    ''' <summary>
    ''' Queries WMI network adapter configurations and keeps the first adapter whose MACAddress is
    ''' set and non-empty, so the list holds zero or one entries. Any WMI error returns Nothing
    ''' instead of a list, which callers must handle.
    ''' </summary>
    Public Function getMac() As ArrayList
        Dim myMac As New ArrayList
        Try
            Dim query As New Management.ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration")
            Dim queryCollection As Management.ManagementObjectCollection = query.Get
            Dim mo As New Management.ManagementObject
            For Each mo In queryCollection
                If Not IsDBNull(mo("macaddress")) AndAlso mo("macaddress") <> "" Then
                    myMac.Add(mo("macaddress").ToString())
                    Exit For
                End If
            Next
        Catch ex As Exception
            myMac = Nothing
        End Try
        Return myMac
    End Function


#Region "根据会员等级id查找会员等级的名称"
    ''' <summary>
    ''' GradeID is an Integer, so the filter is a plain numeric comparison. An unknown ID returns
    ''' "".
    ''' </summary>
    Public Function GetMemberGrade(ByVal GradeID As Integer) As String
        Dim Member_Grade As New CallaFen.CallaFen(OleConn, "MEMBER_GRADE")
        Dim GradeName As String = ""
        Dim DtGrade As New DataTable
        DtGrade = Member_Grade.Find("", "MEMBER_GRADE_ID=" & GradeID, "")
        If DtGrade.Rows.Count > 0 Then
            GradeName = DtGrade.Rows(0)("GRADE_NAME")
        End If
        Return GradeName
    End Function
#End Region

    ''' <summary>
    ''' Returns the first column of the first matching row as text, or "" when nothing matches.
    ''' where is passed to Find unchanged.
    ''' </summary>
    Public Function GetFeileValue(ByVal TableName As String, ByVal FieldName As String, ByVal where As String) As String
        Dim TableObj As New CallaFen.CallaFen(OleConn, TableName)
        Dim setvalue As String = ""
        Dim dt As New DataTable
        dt = TableObj.Find(FieldName, where, "")
        If dt.Rows.Count > 0 Then setvalue = dt.Rows(0)(0).ToString
        dt = Nothing
        TableObj = Nothing
        Return setvalue
    End Function

    ''' <summary>
    ''' Rereads Sys_Info on every call. Unlike the cached myloadSysInfo, it reflects current values,
    ''' and it throws when the table is empty.
    ''' </summary>
    Public Function loadSysInfo() As DataRow
        Dim myAcc As New CallaFen.CallaFen(OleConn, "Sys_Info")
        Dim SysInfo As DataRow = myAcc.Find("", "", "").Rows(0)
        myAcc = Nothing
        Return SysInfo
    End Function

#Region "继承打印方法"
    ''' <summary>
    ''' Draws the text at X, Y on the print page in black, using the named font at the given point
    ''' size.
    ''' </summary>
    Public Sub PrintString(ByVal prnString As String, ByVal FontSize As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim MyFont As New System.Drawing.Font("宋体", FontSize)
        e.Graphics.DrawString(prnString & vbCrLf, MyFont, Brushes.Black, X, Y)
    End Sub
#End Region
#Region "生成自定义订单号---返回订单号字符串"
    ''' <summary>
    ''' Produces a 17-digit number from the current time down to milliseconds. Two calls within the
    ''' same millisecond return the same value.
    ''' </summary>
    Public Function CreateFormNo() As String
        Return Now.ToString("yyyyMMddHHmmssfff")
    End Function
#End Region
#Region "加载等级到下拉框"
    ''' <summary>
    ''' Lists every grade by name with its row in Tag and selects the first one when any exist.
    ''' </summary>
    Public Sub Load_MEMBER_GRADE(ByVal MEMBER_GRADE_ID As ComboBoxEx)
        Dim myid As New CallaFen.CallaFen(OleConn, "MEMBER_GRADE")
        Dim dt As New DataTable
        dt = myid.Find("", "", "")
        MEMBER_GRADE_ID.Items.Clear()
        For Each row As DataRow In dt.Rows

            Dim item As New DevComponents.Editors.ComboItem
            item.Text = row("GRADE_NAME").ToString
            item.Tag = row
            MEMBER_GRADE_ID.Items.Add(item)
        Next
        If MEMBER_GRADE_ID.Items.Count > 0 Then MEMBER_GRADE_ID.SelectedIndex = 0
        myid = Nothing
        dt = Nothing
    End Sub
#End Region

#Region "加载等级到下拉框 可添加空值"
    ''' <summary>
    ''' A blank item with Tag Nothing is inserted first, so SelectedIndex 0 always lands on it.
    ''' Callers can detect "no grade chosen" from the Nothing Tag.
    ''' </summary>
    Public Sub Load_MEMBER_GRADE_Ex(ByVal MEMBER_GRADE_ID As ComboBoxEx)
        Dim myid As New CallaFen.CallaFen(OleConn, "MEMBER_GRADE")
        Dim dt As New DataTable
        dt = myid.Find("", "", "")
        MEMBER_GRADE_ID.Items.Clear()
        Dim item As New DevComponents.Editors.ComboItem
        item.Text = ""
        item.Tag = Nothing
        MEMBER_GRADE_ID.Items.Add(item)
        For Each row As DataRow In dt.Rows

            item = New DevComponents.Editors.ComboItem
            item.Text = row("GRADE_NAME").ToString
            item.Tag = row
            MEMBER_GRADE_ID.Items.Add(item)
        Next
        If MEMBER_GRADE_ID.Items.Count > 0 Then MEMBER_GRADE_ID.SelectedIndex = 0
        myid = Nothing
        dt = Nothing
    End Sub
#End Region

#Region "加载系统权限"
    ''' <summary>
    ''' Lists admin IDs, each with its row in Tag, and selects the first.
    ''' </summary>
    Public Sub ADMIN_GRADE(ByVal AdminGradeBox As ComboBoxEx)
        Dim myid As New CallaFen.CallaFen(OleConn, "Sys_ADMIN")
        Dim dt As New DataTable
        dt = myid.Find("", "", "")
        AdminGradeBox.Items.Clear()
        For Each row As DataRow In dt.Rows
            Dim item As New DevComponents.Editors.ComboItem
            item.Text = row("ADMIN_ID").ToString
            item.Tag = row
            AdminGradeBox.Items.Add(item)
        Next
        If AdminGradeBox.Items.Count > 0 Then AdminGradeBox.SelectedIndex = 0
        myid = Nothing
        dt = Nothing
    End Sub
#End Region

#Region "加载购物导购到下拉框"
    ''' <summary>
    ''' Same as Load_Shopping_GUIDE except that the selection test counts items rather than rows.
    ''' </summary>
    Public Sub Load_GUIDE(ByVal GUIDE As ComboBoxEx)
        Dim myid As New CallaFen.CallaFen(OleConn, "Shopping_GUIDE")
        Dim dt As New DataTable
        dt = myid.Find("", "", "")
        GUIDE.Items.Clear()
        For Each row As DataRow In dt.Rows
            Dim item As New DevComponents.Editors.ComboItem
            item.Text = row("GUIDE_NAME").ToString
            item.Tag = row
            GUIDE.Items.Add(item)
        Next
        If GUIDE.Items.Count > 0 Then GUIDE.SelectedIndex = 0
        myid = Nothing
        dt = Nothing
    End Sub
#End Region

#Region "加载职务分类到下拉框"
    ''' <summary>
    ''' Lists employee job categories from the Classified column and selects the first.
    ''' </summary>
    Public Sub Load_zhiwu(ByVal ClassifiedBox As ComboBoxEx)
        Dim myid As New CallaFen.CallaFen(OleConn, "Employees_Classified")
        Dim dt As New DataTable
        dt = myid.Find("", "", "")
        ClassifiedBox.Items.Clear()
        For Each row As DataRow In dt.Rows
            Dim item As New DevComponents.Editors.ComboItem
            item.Text = row("Classified").ToString
            item.Tag = row
            ClassifiedBox.Items.Add(item)
        Next
        If ClassifiedBox.Items.Count > 0 Then ClassifiedBox.SelectedIndex = 0
        myid = Nothing
        dt = Nothing
    End Sub
#End Region
#Region "判断系统权限"
    ''' <summary>
    ''' Single quotes in the ID are doubled to form a valid Access literal. It returns the
    ''' ADMIN_RIGHT text, or "" when no admin matches.
    ''' </summary>
    Public Function adminquanxian(ByVal zhiduan As String) As String
        Dim myid As New CallaFen.CallaFen(OleConn, "Sys_ADMIN")
        Dim dt As New DataTable
        dt = myid.Find("", "ADMIN_ID='" & Replace(zhiduan, "'", "''") & "'", "")
        adminquanxian = ""
        If dt.Rows.Count > 0 Then
            adminquanxian = dt.Rows(0)("ADMIN_RIGHT").ToString
        End If
    End Function
#End Region
#Region "datagrid导出成excel文件 "

    ''' <summary>
    ''' Starts Excel via COM interop, writes the header texts in row 1 and the data from row 2, and
    ''' saves to FullName. Each value is prefixed with an apostrophe so Excel keeps it as text, such
    ''' as codes with leading zeros. Rows.Count includes the grid's new-row line when it is shown.
    ''' The Finally block turns off alerts and quits Excel even on failure, but the success message
    ''' appears only when no exception occurred.
    ''' </summary>
    Public Sub DataToExecl(ByVal DataGrid As DataGridViewX, ByVal FullName As String)
        Dim myExecl As Microsoft.Office.Interop.Excel.Application
        Dim myWorksbooks As Microsoft.Office.Interop.Excel.Workbook
        Dim myWorksheets As Microsoft.Office.Interop.Excel.Worksheet
        myExecl = New Microsoft.Office.Interop.Excel.Application
        Try
        myWorksbooks = myExecl.Workbooks.Add
        myWorksheets = myWorksbooks.Worksheets(1)
        Dim r, c As Integer
        For r = 0 To DataGrid.ColumnCount - 1
            myWorksheets.Cells(1, r + 1).value = DataGrid.Columns(r).HeaderText
        Next
        For r = 0 To DataGrid.Rows.Count - 1
            For c = 0 To DataGrid.ColumnCount - 1
                myWorksheets.Cells(r + 2, c + 1).value = "'" & DataGrid.Rows(r).Cells(c).Value
            Next
        Next
        myWorksbooks.SaveAs(FullName)

        myWorksheets = Nothing
        myWorksbooks = Nothing
        Finally
            myExecl.DisplayAlerts = False
            myExecl.Quit()
        End Try
        myExecl = Nothing
        MsgBox("  数据导出成功！  ", MsgBoxStyle.Information, "数据导出")
    End Sub
#End Region

#Region "编辑跨店会员"
    ''' <summary>
    ''' Queues a statement in the local Sys_SendData table with the current time and IsSend 0,
    ''' marking it as not yet sent. MemberType tells own-store rows from cross-store rows.
    ''' </summary>
    Public Sub AddSQL(ByVal SQL As String, ByVal MemberType As String)
        Dim mysysSendData As New CallaFen.CallaFen(OleConn, "Sys_SendData")
        Dim Sys_SendDataParams As New Hashtable
        Sys_SendDataParams.Add("SendData", SQL)
        Sys_SendDataParams.Add("AddDate", Now.ToString)
        Sys_SendDataParams.Add("IsSend", 0)
        Sys_SendDataParams.Add("MemberType", MemberType)
        mysysSendData.Add(Sys_SendDataParams)
        mysysSendData = Nothing
    End Sub

    ''' <summary>
    ''' Same as the two-argument overload, but it also records which head office and branch the
    ''' statement belongs to.
    ''' </summary>
    Public Sub AddSQL(ByVal SQL As String, ByVal MemberType As String, ByVal Head_Office As String, ByVal Branch_Office As String)
        Dim mysysSendData As New CallaFen.CallaFen(OleConn, "Sys_SendData")
        Dim Sys_SendDataParams As New Hashtable
        Sys_SendDataParams.Add("SendData", SQL)
        Sys_SendDataParams.Add("AddDate", Now.ToString)
        Sys_SendDataParams.Add("IsSend", 0)
        Sys_SendDataParams.Add("MemberType", MemberType)
        Sys_SendDataParams.Add("Head_Office", Head_Office)
        Sys_SendDataParams.Add("Branch_Office", Branch_Office)
        mysysSendData.Add(Sys_SendDataParams)
        mysysSendData = Nothing
    End Sub
    ''' <summary>
    ''' Adds the registration's head office, branch and site to the caller's SysData and turns it
    ''' into an insert statement, which is then queued. Hashtable.Add throws when a key already
    ''' exists, so SysData must not already contain those three keys. With an invalid stored code
    ''' nothing is queued. A non-empty Branch_Office1 is stored as an extra field and tags the entry
    ''' as cross-store.
    ''' </summary>
    Public Sub AddSQL(ByVal SysName As String, ByRef SysData As Hashtable, ByVal Branch_Office1 As String)
        '校验数据完整性
        Dim isHastab As New Hashtable
        isHastab = Sn(loadSysInfo()("Reg_No").ToString)
        If Not isHastab Is Nothing Then
            SysData.Add("Head_Office", isHastab("Head_Office").ToString)
            SysData.Add("Branch_Office", isHastab("Branch_Office").ToString)
            SysData.Add("Site_No", isHastab("Site_No").ToString)
            If Branch_Office1 <> "" And SysData.ContainsKey("Branch_Office1") = False Then
                SysData.Add("Branch_Office1", Branch_Office1)

            End If
            Dim sqlBuilder As New CallaFen.CCreateSQl(SysName, True)
            Dim SendData As String = sqlBuilder.Add(SysData)
            If Branch_Office1 <> "" Then
                AddSQL(SendData, "跨店会员")
            Else
                AddSQL(SendData, "本店会员")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Restricts the caller's condition to a head office and branch before queueing an update. With
    ''' Branch_Office1 the target is that branch under this head office, and when isClient is True a
    ''' second update using the original condition is queued, tagged with the head office and
    ''' branch. Without it the target is this store's own branch. For example, "ID=5" with head
    ''' office H and branch B becomes "ID=5 and  Head_Office='H' and Branch_Office='B'".
    ''' </summary>
    Public Sub UpdateSQL(ByVal SysName As String, ByRef SysData As Hashtable, ByVal strWher As String, ByVal Branch_Office1 As String, ByVal isClient As Boolean)
        '校验数据完整性
        Dim isHastab As New Hashtable
        isHastab = Sn(loadSysInfo()("Reg_No").ToString)
        ' isWhere keeps the caller's original condition before strWher is extended, and the
        ' isClient update uses it.
        Dim isWhere As String = strWher
        If Not isHastab Is Nothing Then
            Dim sqlBuilder As New CallaFen.CCreateSQl(SysName, True)
            Dim SendData As String
            If Branch_Office1 <> "" Then
                If strWher <> "" Then
                    strWher &= " and  Head_Office='" & MySqlHelper.EscapeString(isHastab("Head_Office").ToString) & "' and Branch_Office='" & MySqlHelper.EscapeString(Branch_Office1) & "'"
                Else
                    strWher = "  Head_Office='" & MySqlHelper.EscapeString(isHastab("Head_Office").ToString) & "' and Branch_Office='" & MySqlHelper.EscapeString(Branch_Office1) & "'"
                End If
                SendData = sqlBuilder.Update(SysData, strWher)
                AddSQL(SendData, "跨店会员")
                If isClient = True Then
                    SendData = New CallaFen.CCreateSQl(SysName).Update(SysData, isWhere)
                    AddSQL(SendData, "跨店会员", isHastab("Head_Office").ToString, Branch_Office1)
                End If
            Else
                If strWher <> "" Then
                    strWher &= " and  Head_Office='" & MySqlHelper.EscapeString(isHastab("Head_Office").ToString) & "' and Branch_Office='" & MySqlHelper.EscapeString(isHastab("Branch_Office").ToString) & "'"
                Else
                    strWher = "  Head_Office='" & MySqlHelper.EscapeString(isHastab("Head_Office").ToString) & "' and Branch_Office='" & MySqlHelper.EscapeString(isHastab("Branch_Office").ToString) & "'"
                End If
                SendData = sqlBuilder.Update(SysData, strWher)
                AddSQL(SendData, "本店会员")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Always restricts the delete to this store's own head office and branch. When Branch_Office1
    ''' is given it adds a further Branch_Office equality, so both branch conditions are ANDed.
    ''' </summary>
    Public Sub DeleteSQL(ByVal SysName As String, ByVal strWher As String, ByVal Branch_Office1 As String)
        '校验数据完整性
        Dim isHastab As New Hashtable
        isHastab = Sn(loadSysInfo()("Reg_No").ToString)
        If Not isHastab Is Nothing Then
            Dim sqlBuilder As New CallaFen.CCreateSQl(SysName)
            Dim SendData As String
            If strWher <> "" Then
                strWher &= " and  Head_Office='" & MySqlHelper.EscapeString(isHastab("Head_Office").ToString) & "' and Branch_Office='" & MySqlHelper.EscapeString(isHastab("Branch_Office").ToString) & "'"
            Else
                strWher = "  Head_Office='" & MySqlHelper.EscapeString(isHastab("Head_Office").ToString) & "' and Branch_Office='" & MySqlHelper.EscapeString(isHastab("Branch_Office").ToString) & "'"
            End If
            If Branch_Office1 <> "" Then
                strWher &= " and  Branch_Office='" & MySqlHelper.EscapeString(Branch_Office1) & "'"
            End If
            SendData = sqlBuilder.Delete(strWher)
            If Branch_Office1 <> "" Then
                AddSQL(SendData, "跨店会员")
            Else
                AddSQL(SendData, "本店会员")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Splits the trimmed 54-character code into three 18-character parts: characters 1–18 are
    ''' Head_Office, 19–36 Branch_Office and 37–54 Site_No. Any other length returns Nothing.
    ''' </summary>
    Public Function Sn(ByVal SysSn As String) As Hashtable
        Dim RegNo As New Hashtable
        If SysSn.Trim.Length = 54 Then
            RegNo.Add("Head_Office", Left(SysSn.Trim, 18))
            RegNo.Add("Branch_Office", SysSn.Trim.Substring(18, 18))
            RegNo.Add("Site_No", Right(SysSn.Trim, 18))
        Else
            RegNo = Nothing
        End If
        Return RegNo
    End Function
#End Region
#Region "短信统计"
    ''' <summary>
    ''' Logs one SMS send in the local SMS_SEND_HISTORY and then queues the same data through
    ''' AddSQL. The local Add must come first, because AddSQL then adds the registration fields to
    ''' smsht. MOBILE_NUM counts numbers split by ASCII commas and falls back to full-width commas,
    ''' while SEND_NUM counts ASCII commas only. For example, "a，b" gives MOBILE_NUM 2 and SEND_NUM
    ''' 1.
    ''' </summary>
    Public Sub MsmTongji(ByVal RECEIVE_MOBILE_NO As String, ByVal SMS_CONTENT As String, ByVal SMS_TYPE As String, ByVal OPERATOR_ID As String)
        Dim mysms As New CallaFen.CallaFen(OleConn, "SMS_SEND_HISTORY")
        Dim smsht As New Hashtable
        smsht.Add("RECEIVE_MOBILE_NO", RECEIVE_MOBILE_NO)
        smsht.Add("SEND_DATETIME", Now.ToString)
        If (RECEIVE_MOBILE_NO.Split(",").Length > 1) Then
            smsht.Add("MOBILE_NUM", RECEIVE_MOBILE_NO.Split(",").Length)
        Else
            If (RECEIVE_MOBILE_NO.Split("，").Length > 1) Then
                smsht.Add("MOBILE_NUM", RECEIVE_MOBILE_NO.Split("，").Length)
            Else
                smsht.Add("MOBILE_NUM", RECEIVE_MOBILE_NO.Split(",").Length)
            End If
        End If
        smsht.Add("SEND_NUM", RECEIVE_MOBILE_NO.Split(",").Length)
        smsht.Add("SMS_CONTENT", SMS_CONTENT)
        smsht.Add("SMS_CONTENT_LENGTH", SMS_CONTENT.Length)
        smsht.Add("SMS_TYPE", SMS_TYPE)
        smsht.Add("OPERATOR_ID", OPERATOR_ID)
        smsht.Add("Platform_Classification", "通过平台1(0)发送")
        smsht.Add("Send_Status", "无")
        mysms.Add(smsht)
        AddSQL("SMS_SEND_HISTORY", smsht, "")
        smsht = Nothing
        mysms = Nothing
    End Sub
#End Region

#Region "条数统计"
    ''' <summary>
    ''' Returns message parts times recipient count, where the count is Val of sjs (non-numeric
    ''' gives 0). Up to 63 characters is one part, 64 to 300 characters is the length divided by 63
    ''' rounded up, and over 300 is fixed at 5. For example, length 100 gives 1.587, which contains
    ''' a period, so Fix gives 1 plus 1 equals 2; with sjs "3" the result is 6.
    ''' </summary>
    Public Function tiaosutj(ByVal lr As String, ByVal sjs As String) As Integer
        tiaosutj = 1
        If lr.Length <= 63 Then
            tiaosutj = 1 * Val(sjs)
        ElseIf (lr.Length > 63 And lr.Length <= 300) Then
            ' Str always uses a period as the decimal mark, so a period shows the division wasn't
            ' exact. For example, 126 / 63 = 2 has no period and stays 2 parts.
            If InStr(Str(lr.Length / 63), ".") > 0 Then
                tiaosutj = (Fix(lr.Length / 63) + 1) * Val(sjs)
            Else
                tiaosutj = Fix(lr.Length / 63) * Val(sjs)
            End If
        ElseIf (lr.Length > 300) Then
            tiaosutj = 5 * Val(sjs)
        End If
    End Function
#End Region

#Region "获取低库存数量的商品"
    ''' <summary>
    ''' Returns products of the goods type whose stock has fallen below their minimum stock.
    ''' </summary>
    Public Function GetMinProduct() As DataTable
        Dim PRODUCT_INFO As New CallaFen.CallaFen(OleConn, "PRODUCT_INFO")
        Dim where As String
        where = " Min_STOCK_NUM>STOCK_NUM  and PRODUCT_Type='商品'"
        Return PRODUCT_INFO.Find("", where, " ")
    End Function
#End Region

#Region "获取今天生日的会员信息"
    ''' <summary>
    ''' Gregorian members match when their birthday's day and month equal today's and
    ''' Calendar_Judgment is null or '0'. Other members match when Lunar_Calendar equals the string
    ''' that Turndate.nlgl returns for now. The Or clause is appended directly after the trailing
    ''' space of the first condition.
    ''' </summary>
    Public Function GetTodayBirthday() As DataTable
        Dim Tday As New Turndate
        Dim MEMBER As New CallaFen.CallaFen(OleConn, "MEMBER")
        Dim where As String
        where = "  Day(BIRTHDAY_YEAR)=day(date()) and month(BIRTHDAY_YEAR)=month(date()) and (Calendar_Judgment is null or Calendar_Judgment='0') "
        Return MEMBER.Find("", where & "Or (Lunar_Calendar='" & Tday.nlgl(Now, False, False) & "' and not (Calendar_Judgment is null or Calendar_Judgment='0'))", " ")
    End Function
#End Region

#Region "获取今天过期的事件提醒"
    ''' <summary>
    ''' Access DateDiff('d', ALERT_DATE, date()) &lt;= 0 selects unfinished events whose alert date
    ''' is today or later. For each row whose IS_SMS_ALERT is -1, the flag is cleared first so a
    ''' later call won't send again, and the SMS is then sent according to SMS_Platform. The
    ''' returned table was read before these updates, so its rows still show -1.
    ''' </summary>
    Public Function GetExpireEvents() As DataTable
        Dim EVENT_ALERT As New CallaFen.CallaFen(OleConn, "EVENT_ALERT")
        Dim ht As Hashtable
        Dim dr As DataRow
        Dim where As String
        Dim dt As DataTable
        where = "  DateDiff('d',ALERT_DATE,date())<=0 and EVENT_STATUS = '未完成' "
        dt = EVENT_ALERT.Find("", where, " ")
        For Each dr In dt.Rows

            If dr("IS_SMS_ALERT") = -1 Then
                ht = New Hashtable
                ht.Add("IS_SMS_ALERT", 0)
                EVENT_ALERT.Update(ht, "EVENT_ID=" & dr("EVENT_ID"))

                ' "1" or empty sends through Cmsm on a background thread, and "2" sends
                ' synchronously through bayouduanxing. Any other value clears the flag without
                ' sending, and each loadSysInfo call here is a separate database read.
                If (loadSysInfo()("SMS_Platform").ToString = "1") Or (loadSysInfo()("SMS_Platform").ToString = "") Then
                    Dim mysms As New Cmsm(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, dr("ALERT_MOBILE").ToString, dr("CONTENT").ToString & loadSysInfo()("SMS_SEND_NAME").ToString, "事件提示短信", "shijian")
                    Dim threadsms As New System.Threading.Thread(AddressOf mysms.Send)
                    threadsms.Start()
                ElseIf loadSysInfo()("SMS_Platform").ToString = "2" Then
                    Dim mysms As New bayouduanxing
                    mysms.duanxinglr(dr("ALERT_MOBILE").ToString, dr("CONTENT").ToString & loadSysInfo()("SMS_SEND_NAME").ToString, "事件提示短信", "shijian")
                    mysms.bayoudx(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, dr("CONTENT").ToString & loadSysInfo()("SMS_SEND_NAME").ToString, dr("ALERT_MOBILE").ToString, "N")
                End If

            End If
        Next
        Return dt
    End Function
#End Region
    Private WithEvents yuyuetixingtanchu1 As New yuyuetixingtanchu
#Region "获取今天过期的预约信息"
    ''' <summary>
    ''' Uses the same date filter on Member_Reservation rows that are still in the reserved status,
    ''' with no side effects.
    ''' </summary>
    Public Function GetExpireyuyue() As DataTable
        Dim EVENT_ALERT As New CallaFen.CallaFen(OleConn, "Member_Reservation")
        Dim where As String
        where = "  DateDiff('d',ALERT_DATE,date())<=0 and EVENT_STATUS = '预约' "
        Return EVENT_ALERT.Find("", where, " ")


    End Function
#End Region
#Region "接口字符串转换大小写"
    ''' <summary>
    ''' Spells a non-negative amount in Chinese financial numerals. Each integer digit is followed
    ''' by its positional unit, with no merging of zeros, and up to two decimal digits become 角 and
    ''' 分. With no decimal part, 整 is appended. For example, 105.5 gives 壹佰零拾伍元伍角 and 20 gives
    ''' 贰拾零元整. More than 14 integer digits returns "".
    ''' </summary>
    Public Function NumToString(ByVal Num As Double) As String
        Dim strCnDigital() As String = New String() {"零", "壹", "贰", "叁", "肆", "伍", "陆", "柒", "捌", "玖"}
        Dim strDigital() As String = New String() {"元", "拾", "佰", "仟", "万", "拾", "佰", "仟", "万", "亿", "拾", "佰", "仟", "万"}
        Dim str2digital() As String = New String() {"角", "分"}
        Dim i As Integer
        Dim strfd As String
        Dim strzs As String = ""
        Dim strnum As String = ""
        Dim f As String
        Dim z As String
        Dim Returnstr As String
        ' Split formats the Double with the current culture, so the code relies on "." being the
        ' decimal separator. A negative sign would throw when used as a digit index.
        If Split(Num, ".").Length = 2 Then
            z = Split(Num, ".")(0)
            f = Split(Num, ".")(1)
        Else
            z = Split(Num, ".")(0)
            f = ""
        End If
        strzs = ""
        strfd = ""

        If Len(z) > strDigital.Length Then
            Returnstr = ""
        Else
            For i = 0 To Len(z) - 1
                strzs = strzs + strCnDigital(z(i).ToString) + strDigital(Len(z) - i - 1)
            Next
            If f <> "" Then
                For i = 0 To Len(f) - 1
                    ' Digits beyond the second decimal place are dropped, not rounded.
                    If i > 1 Then Exit For
                    strfd = strfd + strCnDigital(f(i).ToString) + str2digital(i)
                Next
            Else
                strfd &= "整"
            End If
            Returnstr = strzs & strfd
        End If

        Return Returnstr
    End Function
#End Region

    ''' <summary>
    ''' Strips the listed ASCII punctuation and the full-width semicolon; the full-width comma is
    ''' kept. The return type is undeclared, so callers receive the string as an Object.
    ''' </summary>
    Public Function ClearMark(ByVal str As String)
        str = str.Replace(";", "")
        str = str.Replace("!", "")
        str = str.Replace("?", "")
        str = str.Replace(",", "")
        str = str.Replace("'", "")
        str = str.Replace("；", "")
        Return str
    End Function

    ''' <summary>
    ''' The clock's enrol number is the staff number (frmSetUserInfoToK28 writes GUIDE_NO to the
    ''' clock), so the name comes from SHOPPING_GUIDE. Unknown numbers give "".
    ''' </summary>
    Public Function GetUserNameByID(ByVal UserID As String) As String
        ' UserID is bound to the single ? placeholder through the parameter array rather than
        ' spliced into the SQL, and Convert.ToString turns Nothing or DBNull into "".
        Return Convert.ToString(AccessHandle.GetObject("select GUIDE_NAME from SHOPPING_GUIDE where GUIDE_NO=?", New Object() {UserID}))
    End Function
End Module
