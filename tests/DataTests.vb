Imports Xunit

' MkData.mdb (SQLite behind the OleDb stand-in) through the program's own data class
' CallaFen, on a connection built as MK.OleConn is, and the screens' own SQL.
Public Class DataTests

    <Fact>
    Public Sub CallaFenAddsFindsUpdatesAndDeletesAMember()
        Dim conn As New OleDbConnection(FreshDb())
        Dim member As New CallaFen.CallaFen(conn, "MEMBER")
        ' Values as the member screens write them: Now.ToString text, Now.Date a Date (CCreateSQl quotes it).
        Assert.Equal(1, member.Add(New Hashtable From {{"MEMBER_NO", "0001"}, {"MEMBER_NAME", "王丽"}, {"BALANCE", 100.5},
                                                       {"MEMBER_GRADE_ID", 1}, {"REG_DATE", Now.ToString}, {"BIRTHDAY_YEAR", Now.Date}}))
        ' MK.getLastId's SQL
        Dim id As Long = CLng(member.Find("select  top 1 MEMBER_ID from  MEMBER order by MEMBER_ID desc").Rows(0)(0))
        Dim row As DataRow = member.Find("", "MEMBER_NO='0001'", "").Rows(0)
        Assert.Equal(id, CLng(row("MEMBER_ID")))
        Assert.Equal(Today, row("BIRTHDAY_YEAR"))
        Assert.Equal(Today, CDate(row("REG_DATE")).Date)

        Assert.Equal(1, member.Update(New Hashtable From {{"BALANCE", 80.5}}, "MEMBER_ID=" & id))
        Dim found As DataTable = New CallaFen.CallaFen(conn, "Member").Find("", "Member_ID=" & id & "And MEMBER_NAME like'%丽%'", "")
        Assert.Equal(80.5, found.Rows(0)("BALANCE"))
        ' A Date with its time, and Nothing for a NULL column.
        Assert.Equal(1, member.Update(New Hashtable From {{"VALIDITY_DATE", Today.AddHours(15)}, {"COMMENT", Nothing}}, "MEMBER_ID=" & id))
        Assert.Equal(Today.AddHours(15), CDate(member.Find("", "MEMBER_ID=" & id, "").Rows(0)("VALIDITY_DATE")))

        Assert.Equal(1, member.Delete("MEMBER_ID=" & id))
        Assert.Equal(0, member.Find("", "", "").Rows.Count)
    End Sub

    <Fact>
    Public Sub ReportSqlWithDatesDateDiffSumsAndViewsReturnsTheRightRows()
        Dim conn As New OleDbConnection(FreshDb())
        Dim mydb As New CallaFen.CallaFen(conn, "View_DEAL_HISTORY")
        Dim history As New CallaFen.CallaFen(conn, "DEAL_HISTORY"), detail As New CallaFen.CallaFen(conn, "DEAL_DETAIL")
        Call New CallaFen.CallaFen(conn, "MEMBER").Add(New Hashtable From {{"MEMBER_NO", "A001"}, {"MEMBER_NAME", "李娜"}})
        For Each d In {New With {.No = "1", .Day = Today, .Money = 100.0}, New With {.No = "2", .Day = Today.AddDays(-3), .Money = 50.0},
                       New With {.No = "3", .Day = Today.AddDays(-40), .Money = 999.0}}
            history.Add(New Hashtable From {{"DEAL_HISTORY_ID", d.No}, {"MEMBER_NO", 1},
                {"DEAL_DATE", d.Day.ToString}, {"DEAL_DATETIME", d.Day.ToString}, {"YINGSHOU_MONEY", d.Money}})
            detail.Add(New Hashtable From {{"DEAL_HISTORY_ID", d.No}, {"MEMBER_NO", 1},
                {"DEAL_DATE", d.Day.ToString}, {"PRODUCT_INFO_ID", "1"}})
        Next

        ' ConsumeStat.LoadVwSumList: the week up to today, one member
        Dim strsql4 As String = "SELECT MEMBER.MEMBER_NO,max(MEMBER_NAME) as MEMBER_NAME, sum(YINGSHOU_MONEY) as " & _
        " YINGSHOU_MONEY1,sum(SHISHOU_MONEY) as SHISHOU_MONEY1," & _
        " sum(Owe_Money) as Owe_Money1,sum(YOUHUI_MONEY) as YOUHUI_MONEY1," & _
        " sum(SHISHOU_CASH) as SHISHOU_CASH1, sum(KOUCHU_CARD_BALANCE) as KOUCHU_CARD_BALANCE1," & _
        "sum(Vouchers)as Vouchers1,sum(Bank_Card)as Bank_Card1,sum(BONUS)as BONUS1,sum(Redeemable_For_Cash)as Redeemable_For_Cash1,sum(Check_1)as Check_11,sum(Deposit)as Deposit1,sum(Free_Single)as Free_Single1,sum(Other)as Other1,sum(KOUCHU_DEALTIME) as KOUCHU_DEALTIME1, sum(GET_BONUS) as GET_BONUS1 FROM View_DEAL_HISTORY "
        Dim Where4 As String = "Where DateDiff('d',DEAL_DATE,#" & Today.ToShortDateString & "#)>=0 " & _
        " and  DateDiff('d',DEAL_DATE,#" & Today.AddDays(-7).ToShortDateString & "#)<=0"
        Where4 = Where4 & " and ( MEMBER.MEMBER_NO ='" + "A001" + "' or MEMBER_NAME ='" + "A001" + "') "
        Dim dt4 As DataTable = mydb.Find(strsql4 & Where4 & " group by MEMBER.MEMBER_NO")
        Assert.Equal(1, dt4.Rows.Count)
        Assert.Equal("A001", dt4.Rows(0)("MEMBER_NO"))
        Assert.Equal("李娜", dt4.Rows(0)("MEMBER_NAME"))
        Assert.Equal(150.0, dt4.Rows(0)("YINGSHOU_MONEY1"))

        ' MembersToShop: members with a deal in this month, through View_Deal_Detail
        Dim y1 As String = "select count(*) from (select distinct member.member_no from View_Deal_Detail  where year(DEAL_DETAIL.DEAL_DATE) ='" & Today.Year & "'and month(DEAL_DETAIL.DEAL_DATE)= '" & Today.Month & "')"
        Assert.Equal(1L, mydb.Find(y1).Rows(0)(0))
    End Sub

    ' AccessHandle (frmClassManger, Records_Check, the checkout): ? parameters by position; no row
    ' gives Nothing, and an UPDATE that matches nothing gives False.
    <Fact>
    Public Sub AccessHandleRunsParameterisedSql()
        Dim conn As New OleDbConnection(FreshDb())
        Call New CallaFen.CallaFen(conn, "SHOPPING_GUIDE").Add(New Hashtable From {{"GUIDE_NO", "01"}, {"GUIDE_NAME", "张敏"}})
        Assert.True(LORRIDEX.AccessHandle.ExeTSql("update SHOPPING_GUIDE set GUIDE_NAME=? where GUIDE_NO=?", {"刘芳", "01"}))
        Assert.False(LORRIDEX.AccessHandle.ExeTSql("update SHOPPING_GUIDE set GUIDE_NAME=? where GUIDE_NO=?", {"刘芳", "02"}))
        Assert.Equal("刘芳", LORRIDEX.AccessHandle.GetObject("select GUIDE_NAME from SHOPPING_GUIDE where GUIDE_NO=?", {"01"}))
        Assert.Null(LORRIDEX.AccessHandle.GetObject("select GUIDE_NAME from SHOPPING_GUIDE where GUIDE_NO=?", {"02"}))
        Assert.Equal(1, LORRIDEX.AccessHandle.GetDataTable("select * from SHOPPING_GUIDE").Rows.Count)
        Assert.Null(LORRIDEX.AccessHandle.GetDataTable("select * from SHOPPING_GUIDE where GUIDE_NO='02'"))
    End Sub
End Class
