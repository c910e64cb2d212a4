Imports System.IO
Imports System.Reflection
Imports Xunit

' Issue 16: the member screens (jobs 17-21, 30-40 of jobs.md §5) built as MenuClick builds them
' (the UserControl with the operator's row as Tag, docked in a shown Form) or as the section
' panels do (the Form twin, caozuoyuan set, then shown), on a fresh MkData.mdb.
Public Class MemberTests
    Private conn As OleDbConnection

    Private Function Db(ByVal table As String) As CallaFen.CallaFen
        Return New CallaFen.CallaFen(conn, table)
    End Function

    Private Function Value(ByVal sql As String) As Object
        Return Db("MEMBER").Find(sql).Rows(0)(0)
    End Function

    ' A fresh MkData.mdb with two members (M001 balance 500 and 100 points, M002) and one service.
    Private Function Admin() As DataRow
        If LORRIDEX.MK.OleConn.State = ConnectionState.Open Then LORRIDEX.MK.OleConn.Close()
        conn = New OleDbConnection(FreshDb())
        For Each m In {New With {.No = "M001", .Name = "王丽", .Mobile = "13800000001"}, New With {.No = "M002", .Name = "李娜", .Mobile = "13800000002"}}
            Db("MEMBER").Add(New Hashtable From {{"MEMBER_NO", m.No}, {"MEMBER_NAME", m.Name}, {"MOBILE_NO", m.Mobile}, {"BALANCE", If(m.No = "M001", 500.0, 0.0)},
                                                 {"BONUS", If(m.No = "M001", 100, 0)}, {"LEAVING_DEAL_TIMES", 0}, {"Owe_Money", 0}, {"MEMBER_PASSWORD", "123"}, {"SEX", 1},
                                                 {"VALIDITY_DATE", Now.AddYears(1).ToString}, {"REG_DATE", Now.ToString}, {"MEMBER_STATE", "Y"}, {"MEMBER_GRADE_ID", 1}})
        Next
        Db("Product_Group").Add(New Hashtable From {{"GROUP_NAME", "护理"}, {"GROUP_Type", "服务"}})
        Db("PRODUCT_INFO").Add(New Hashtable From {{"PRODUCT_NO", "S01"}, {"PRODUCT_NAME", "洗面"}, {"PRODUCT_GROUP_ID", 1}, {"SALE_PRICE", 80.0}, {"PRODUCT_Type", "服务"}})
        Db("SHOPPING_GUIDE").Add(New Hashtable From {{"GUIDE_NAME", "小张"}, {"GUIDE_NO", "G1"}})
        Return Db("sys_admin").Find("", "ADMIN_ID='admin'", "").Rows(0)
    End Function

    ' The UserControl as MenuClick docks it.
    Private Function Open(ByVal uc As UserControl) As Object
        uc.Tag = Admin()
        Dim host As New Form With {.Size = New Size(1040, 700)}
        uc.Dock = DockStyle.Fill
        host.Controls.Add(uc)
        host.Show()
        Application.DoEvents()
        Return uc
    End Function

    ' The Form twin as a section panel opens it (shown, not modal, so the test goes on).
    Private Function Open(ByVal f As Form) As Object
        Admin()
        Dim o As Object = f
        If f.GetType.GetMethod("caozuoyuan") IsNot Nothing Then o.caozuoyuan("admin")
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' A control or WithEvents field of a screen (they are Friend/Private).
    Private Shared Function F(ByVal o As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = o.GetType.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If p IsNot Nothing Then Return p.GetValue(o, Nothing)
        Return o.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(o)
    End Function

    Private Shared Function Click(ByVal o As Object, ByVal button As String, Optional ByVal answer As DialogResult = DialogResult.OK) As String
        Return String.Join("|", AnswerDialogs(Sub() F(o, button).PerformClick(), answer))
    End Function

    <Fact>
    Public Sub AddMemberSavesTwoMembersAndRefusesADuplicateCardNo()
        Dim a As Object = Open(New LORRIDEX.AddMember1)
        Assert.Contains("会员卡号不能为空", Click(a, "ButtonX1"))
        For Each m In {"M003", "M004"}
            F(a, "MEMBER_NO").Text = m
            F(a, "MEMBER_NAME").Text = "张" & m
            F(a, "MOBILE_NO").Text = "139" & m
            Assert.Contains("新建成功", Click(a, "ButtonX1"))
        Next
        F(a, "MEMBER_NO").Text = "M003"
        F(a, "MEMBER_NAME").Text = "重复"
        Assert.Contains("会员卡号重复", Click(a, "ButtonX1"))
        Assert.Equal(4L, CLng(Value("select count(*) from MEMBER")))
        Assert.Equal("张M004", Value("select MEMBER_NAME from MEMBER where MEMBER_NO='M004' and MEMBER_STATE='Y' and MEMBER_GRADE_ID=1"))
    End Sub
End Class
