Imports Xunit
Imports MySql.Data.MySqlClient

' The shop server's database mksytem_manager on the local MariaDB (.ci/mariadb.sh), through 004's
' LanlaLinMySQlDb and the program's own connection string (009 MK.mysqlconnStr).
Public Class MySqlTests

    Private Shared Function ProgramConnStr() As String
        FreshDb() ' MK reads SYS_INFO when first used
        Return LORRIDEX.MK.mysqlconnStr
    End Function

    <Fact>
    Public Sub MemberRowIsAddedFoundUpdatedAndDeleted()
        Dim conn As New MySqlConnection(ProgramConnStr())
        Dim db As New CallaFen.LanlaLinMySQlDb(conn, "MEMBER")
        Dim shop As String = Guid.NewGuid.ToString("N").Substring(0, 18)
        Dim where As String = "Head_Office='" & shop & "' and Branch_Office='" & shop & "'"
        Try
            Dim ht As New Hashtable
            ht.Add("Head_Office", shop)
            ht.Add("Branch_Office", shop)
            ht.Add("MEMBER_NO", "8001")
            ht.Add("MEMBER_NAME", "张丽")
            ht.Add("BALANCE", 100.5)
            Assert.Equal(1, db.Add(ht))

            Dim dt As DataTable = New CallaFen.LanlaLinMySQlDb(conn, "member").Find("", where, "")
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("张丽", dt.Rows(0)("MEMBER_NAME"))

            Dim upd As New Hashtable
            upd.Add("MEMBER_NAME", "王芳")
            Assert.Equal(1, db.Update(upd, where & " and MEMBER_NO='8001'"))
            Assert.Equal("王芳", db.Find("MEMBER_NAME", where, "").Rows(0)(0))

            Assert.Equal(1, db.Delete(where))
            Assert.Equal(0, db.Find("select count(*) from member where " & where).Rows(0)(0))
        Finally
            conn.Close()
        End Try
    End Sub

    ' A comment ending in a backslash (a folder) is added and updated as it was given.
    <Fact>
    Public Sub ValueEndingInABackslashIsKept()
        Dim conn As New MySqlConnection(ProgramConnStr())
        Dim db As New CallaFen.LanlaLinMySQlDb(conn, "MEMBER")
        Dim shop As String = Guid.NewGuid.ToString("N").Substring(0, 18)
        Dim where As String = "Head_Office='" & shop & "'"
        Try
            Assert.Equal(1, db.Add(New Hashtable From {{"Head_Office", shop}, {"COMMENT", "照片在 D:\会员\"}}))
            Assert.Equal("照片在 D:\会员\", db.Find("COMMENT", where, "").Rows(0)(0))
            Assert.Equal(1, db.Update(New Hashtable From {{"COMMENT", "照片在 E:\"}}, where))
            Assert.Equal("照片在 E:\", db.Find("COMMENT", where, "").Rows(0)(0))
        Finally
            db.Delete(where)
            conn.Close()
        End Try
    End Sub

    ' MK keeps SYS_INFO's row from its first use (other tests load it first): isRegUser runs in a
    ' fresh AppDomain, where MK reads the Reg_No this test writes.
    Public Class LoginCheck
        Inherits MarshalByRefObject
        Public Function IsRegUser() As Integer
            Dim site As DataRow = Nothing
            Return LORRIDEX.MK.isRegUser(site)
        End Function
    End Class

    ' The shop has typed its 54-character Reg_No (BaseSet1) and the server holds no shop_quanxian
    ' row for it: isRegUser gives 3, which LoginForm runs as the trial version (试用版).
    <Fact>
    Public Sub IsRegUserGivesTheTrialResult()
        Dim sysInfo As New CallaFen.CallaFen(New OleDbConnection(FreshDb()), "SYS_INFO")
        Dim ht As New Hashtable
        ht.Add("Reg_No", New String("1"c, 18) & New String("2"c, 18) & New String("3"c, 18))
        sysInfo.Update(ht, "")
        Dim d As AppDomain = AppDomain.CreateDomain("login", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            Dim check As LoginCheck = d.CreateInstanceAndUnwrap(GetType(LoginCheck).Assembly.FullName, GetType(LoginCheck).FullName)
            Assert.Equal(3, check.IsRegUser())
        Finally
            AppDomain.Unload(d)
            ht("Reg_No") = ""
            sysInfo.Update(ht, "")
        End Try
    End Sub
End Class
