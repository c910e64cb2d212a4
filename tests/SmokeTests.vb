Imports Xunit

Public Class SmokeTests
    <Fact>
    Public Sub BuildsInsertSql()
        Dim sql As New CallaFen.CCreateSQl("MEMBER")
        Dim h As New Hashtable
        h.Add("MEMBER_NAME", "O'Neil")
        Assert.Equal("insert into MEMBER(MEMBER_NAME) values('O''Neil')", sql.Add(h))
    End Sub
End Class
