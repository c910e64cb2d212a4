' Holds the program's shared state and routes menu clicks into the main window's workspace. Module
' fields keep the Access connection, the loaded LORRIDEX assembly, the logged-in user's row and
' title settings from config.ini. MenuClick reads the clicked control's name and either opens a
' website, returns to login, or creates the matching LORRIDEX control by name. It then checks that
' name against ADMIN_RIGHT through isAuthorities and swaps the control into MainForm.MainPanel.
' qiehuan_chuangkou1 sets a page that overrides later clicks, and anniu_qiehuan maps switch-button
' names to page class names for creation, layout and permission.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Reflection
Imports System.Data

Module Module1
    ''' <summary>
    ''' Jet 4.0 opens the Access file MkData.mdb in the program's folder.
    ''' </summary>
    Dim Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\MkData.mdb"
    Public OleConn As OleDbConnection = New OleDbConnection(Connstr)

    ' Under Mono a first load of LORRIDEX.dll by the Windows path below keeps the backslash in its
    ' location, and its native calls (user32, kernel32) then miss the libraries beside it: it is
    ' loaded by its reference first, and the LoadFrom below returns this same assembly.
    Private LorridexByReference As System.Reflection.Assembly = GetType(LORRIDEX.MK).Assembly
    ''这一段等于新建当前项目的实例 .与之对应的是MKCRM项目里的实例调用分流函数
    Public assembly As System.Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.StartupPath & "\LORRIDEX.dll")
    ''' <summary>
    ''' MenuClick hands this row to each page through Tag and checks its ADMIN_RIGHT column for
    ''' permissions.
    ''' </summary>
    Public LoginInfo As DataRow
    Public SiteInfo As DataRow

    '配置文件
    Public ICO As New CallaFen.Cini
    ''' <summary>
    ''' Icon and window title come from config.ini beside the program, with built-in defaults.
    ''' </summary>
    Public ICOFile As String = ICO.GetINI("Title", "Ico", ".\07.ico", Application.StartupPath & "\config.ini")
    Public Title As String = ICO.GetINI("Title", "Text", "美酷会员系统", Application.StartupPath & "\config.ini")

    Public userState As Integer = 0
    Public snab As String   '用户返回用户编号
    Public IsUsbKey As Boolean = False

    '这里是调取分流函数用的
    Sub MenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim Modulename As String
        ' sender is late-bound, and its Name alone drives class lookup, permission and layout.
        Modulename = sender.name.ToString


        ' Returns to the login form. The main window is the login's ShowDialog: closing it ends that
        ' dialog and keeps the form; hidden only, it leaves the login window disabled under Mono.
        If Modulename = "Relief" Then
            LoginForm.Show()
            MainForm.Close()
            Exit Sub
        End If

        '打开网站

        If InStr(";MeiLiSheQu;XueXiGuanLi;WangZhiDaQuan;XinWenZiXun;QiuZhiZaoPin;ChanPinChaXun;ZhuanJiaDaYi;", Modulename) > 0 Then
            ' The URL is read from the URL section of config.ini under the button's name, with a
            ' fallback site.
            System.Diagnostics.Process.Start(ICO.GetINI("URL", Modulename, "http://www.vendor.example", ".\config.ini"), "iexplorer.exe")
            Exit Sub
        End If


#Region "切换窗口的判断"
        ' Names ending in 1 create the LORRIDEX class without the 1, and permission for them is
        ' granted under that shorter name too.
        jiazhi = ";AddMember1;HYFunds1;Consume1;Member1;Integral1;SkinTest1;MSM1;PruductStat1;ProfitAnalysis1;StorageDetails1;TRACKRECORD1;ServiceCommission1;RechargeCommission1;ConsumeStat1;AddFondsStat1;MemberStat1;MembersToShop1;IntegralSearch1;"
        qiehuan = ";shouye_1;huiyuan_guanli;shangping_guanli;renshi_guanli;caiwu_guanli;changyong_gongju;xitong_shezhi;"

        ' Without the LORRIDEX assembly nothing can be created, so the click is ignored.
        If assembly Is Nothing Then
            Exit Sub
        End If
        Dim obj As Object
        If Modulename = "HomePage" Then
            obj = New SYSDeskTop()
        ElseIf InStr(jiazhi, ";" + Modulename + ";") > 0 Then
            ' Strips the trailing "1", so clicking "AddMember1" creates "LORRIDEX.AddMember".
            obj = assembly.CreateInstance("LORRIDEX." & Mid(Modulename, 1, Modulename.Length - 1))
        ElseIf InStr(qiehuan, ";" + ckqh + ";") > 0 Then
            obj = assembly.CreateInstance("LORRIDEX." & ckqh)
        ElseIf InStr(qiehuan, ";" + Modulename + ";") > 0 Then
            ' For example, huiyuan_guanli creates LORRIDEX.MemberManagement.
            obj = assembly.CreateInstance("LORRIDEX." & anniu_qiehuan(Modulename))
        Else
            ' CreateInstance gives Nothing for an unknown type, which ends in the
            ' under-development message below.
            obj = assembly.CreateInstance("LORRIDEX." & Modulename)
        End If

        ' Apart from switch buttons, only senders with an empty Tag go on, and any other tag ends
        ' the click.
        If InStr(qiehuan, ";" + Modulename + ";") <= 0 Then
            If sender.tag.ToString = "" Then
            Else
                Exit Sub
            End If
        End If

        ' These names skip the permission check. The test is a plain substring search, so a name
        ' contained in any entry also skips it.
        If InStr(";HomePage;ExitSystem;OfficialSite;SysHelp;FanYi;CNotepad;Calc;Calendar;telshow;TANCHUANG;ConsumeSearch;AddFundsSearch;", Modulename) <= 0 Then

            ' Permission for this module is stored under CaoZuoYuanSet1.
            If Modulename = "CaoZuoYuanSet" Then Modulename = Modulename & "1"

            '权限未享有的部分不在执行

            If Not isAuthorities(LoginInfo, Modulename) Then
                ' When access is denied, the workspace is emptied and UserRull is shown instead.
                obj = New UserRull()
                For i As Integer = MainForm.MainPanel.Controls.Count - 1 To 0 Step -1
                    MainForm.MainPanel.Controls(i).Dispose()
                Next
                MainForm.MainPanel.Controls.Clear()
                MainForm.MainPanel.Controls.Add(obj)
                obj.dock = DockStyle.Fill
                Exit Sub
            End If

        End If


        'display

        If obj Is Nothing Then
            MsgBox("该功能正在开发中.....")
        Else
            '取得模块名称，在工作区范围内查找

            If MainForm.MainPanel.Controls.Count > 0 Then
                ' If the control already shown has the same ToString text, that page is open and
                ' is left untouched.
                If MainForm.MainPanel.Controls(0).ToString = obj.ToString Then
                    Exit Sub
                Else
                    ' Every control is disposed before the panel is cleared.
                    For i As Integer = MainForm.MainPanel.Controls.Count - 1 To 0 Step -1
                        MainForm.MainPanel.Controls(i).Dispose()
                    Next
                    MainForm.MainPanel.Controls.Clear()
                End If
            End If

            Dim obj2 As Object
            If Modulename = "SystemHome" Then
                obj2 = New SystemNan1
                MainForm.MainPanel.Controls.Add(obj2)
                obj2.dock = DockStyle.Left
            Else
                qiehuanliucheng = ";SystemHome;MemberManagement;CommodityManagement;CommonTools;FinancialManagement;PersonnelManagement;SystemSettings;"
                ' anniu_qiehuan returns an empty string for names that are not switch buttons, and
                ' ";;" is not in the list, so only the seven switch buttons get the SystemNan1
                ' side panel.
                If InStr(qiehuanliucheng, ";" + anniu_qiehuan(Modulename) + ";") > 0 Then
                    obj2 = New SystemNan1
                    MainForm.MainPanel.Controls.Add(obj2)
                    obj2.dock = DockStyle.Left
                End If
            End If

            obj.tag = LoginInfo
            MainForm.MainPanel.Controls.Add(obj)
            obj.dock = DockStyle.Fill
        End If
#End Region
    End Sub

    ''' <summary>
    ''' These fields are shared across calls. MenuClick and isAuthorities overwrite jiazhi, zhi and
    ''' qiehuanliucheng each time, while ckqh keeps its value between clicks.
    ''' </summary>
    Dim zhi As String = "", jiazhi As String = "", qiehuan As String = "", ckqh As String = ""
    Public ckqh1 As String = ""
    Dim qiehuanliucheng As String = ""

#Region "系统权限控制"
    ''' <summary>
    ''' Grants access when ADMIN_RIGHT holds ";name;", for SystemNan1 and SystemHome, for any switch
    ''' button, or for a listed name ending in 1 whose stem is granted. For example, AddMember1
    ''' passes if ADMIN_RIGHT contains ";AddMember;".
    ''' </summary>
    Function isAuthorities(ByVal LoginInfo As DataRow, ByVal ModuleName As String) As Boolean
        If InStr(LoginInfo("ADMIN_RIGHT"), ";" + ModuleName + ";") > 0 Then
            Return True
        ElseIf (ModuleName = "SystemNan1" Or ModuleName = "SystemHome") Then
            Return True
        Else
            qiehuanliucheng = ";SystemHome;MemberManagement;CommodityManagement;CommonTools;FinancialManagement;PersonnelManagement;SystemSettings;"
            If InStr(qiehuanliucheng, ";" + anniu_qiehuan(ModuleName) + ";") > 0 Then
                Return True
            End If

            zhi = ";AddMember1;HYFunds1;Consume1;Member1;Integral1;SkinTest1;MSM1;PruductStat1;ProfitAnalysis1;StorageDetails1;TRACKRECORD1;ServiceCommission1;RechargeCommission1;ConsumeStat1;AddFondsStat1;MemberStat1;MembersToShop1;IntegralSearch1;"
            If InStr(zhi, ";" + ModuleName + ";") > 0 And shifengquanxian(zhi, ModuleName) Then
                Return True
            Else
                Return False
            End If

        End If
    End Function
    ''' <summary>
    ''' Checks the name minus its last character against ADMIN_RIGHT of the module's LoginInfo, not
    ''' a row passed in, and returns False when the name is not in jiaz.
    ''' </summary>
    Function shifengquanxian(ByVal jiaz As String, ByVal kongName As String) As Boolean
        Dim yanzheng As Boolean = False
        If InStr(jiaz, ";" + kongName + ";") > 0 Then
            If (InStr(LoginInfo("ADMIN_RIGHT"), ";" + Mid(kongName, 1, kongName.Length - 1) + ";") > 0) Then
                yanzheng = True
            End If
        End If
        Return yanzheng
    End Function

#End Region
#Region "切换窗口"
    ''' <summary>
    ''' Records a page for the next MenuClick calls, and ckqh1 is the public copy.
    ''' </summary>
    Public Function qiehuan_chuangkou1(ByVal pageName As String) As String
        ckqh = pageName
        ckqh1 = pageName
        Return ckqh
    End Function
    ''' <summary>
    ''' Maps the seven switch buttons to page class names. For example, caiwu_guanli gives
    ''' FinancialManagement, and any other name gives an empty string.
    ''' </summary>
    Public Function anniu_qiehuan(ByVal buttonName As String) As String
        Dim qiehuanmingn As String = ""
        If buttonName = "shouye_1" Then
            qiehuanmingn = "SystemHome"
        ElseIf buttonName = "huiyuan_guanli" Then
            qiehuanmingn = "MemberManagement"
        ElseIf buttonName = "shangping_guanli" Then
            qiehuanmingn = "CommodityManagement"
        ElseIf buttonName = "renshi_guanli" Then
            qiehuanmingn = "PersonnelManagement"
        ElseIf buttonName = "caiwu_guanli" Then
            qiehuanmingn = "FinancialManagement"
        ElseIf buttonName = "changyong_gongju" Then
            qiehuanmingn = "CommonTools"
        ElseIf buttonName = "xitong_shezhi" Then
            qiehuanmingn = "SystemSettings"
        End If
        Return qiehuanmingn
    End Function
#End Region
End Module
