Imports System.IO
Imports System.Reflection
Imports Xunit

' Help.exe's tips window (007 Form1) on out/Prompt.dll, and TANCHUANG.exe's reminder
' controls (001 RoutineRemind, BasicRemind, as MiniWindow puts them in its panel) on a fresh
' MkData.mdb, with the screens their labels open (answered and closed by AnswerDialogs).
Public Class RemindersTests
    Private conn As OleDbConnection

    Private Function Db(ByVal table As String) As CallaFen.CallaFen
        Return New CallaFen.CallaFen(conn, table)
    End Function

    ' The control in a shown window, on a fresh MkData.mdb made before the data is added.
    Private Function Show(ByVal control As Control) As Object
        Dim host As New Form With {.Size = New Size(830, 500)}
        host.Controls.Add(control)
        host.Show()
        Application.DoEvents()
        Return control
    End Function

    Private Sub Fresh()
        conn = New OleDbConnection(FreshDb())
    End Sub

    ' Clicks a label (its private Click handler) and returns the titles of the windows it opens.
    Private Shared Function Opens(ByVal o As Object, ByVal label As String) As String
        Dim handler As MethodInfo = o.GetType.GetMethod(label & "_Click", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return String.Join("|", AnswerDialogs(Sub() handler.Invoke(o, New Object() {Nothing, EventArgs.Empty})))
    End Function

    Private Shared Function Column(ByVal list As ListView, ByVal index As Integer) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(index).Text).ToArray
    End Function

    <Fact>
    Public Sub HelpShowsTheTipsAndRemembersTheFlag()
        UseOutAsStartupPath()
        Dim prompt As String = Path.Combine(Application.StartupPath, "Prompt.dll")
        Dim shipped() As Byte = File.ReadAllBytes(prompt)
        Try
            Dim tips As Object = New WindowsApplication1.Form1
            tips.Show()
            Assert.Contains("暂无新功能介绍", F(tips, "RichTextBox1").Text)
            Assert.False(F(tips, "CheckBoxX1").Checked)
            F(tips, "CheckBoxX1").Checked = True
            tips.Close()
            Dim again As Object = New WindowsApplication1.Form1
            again.Show()
            Assert.True(F(again, "CheckBoxX1").Checked)
            Assert.Contains("暂无新功能介绍", F(again, "RichTextBox1").Text)
            again.Close()
        Finally
            File.WriteAllBytes(prompt, shipped)
        End Try
    End Sub

    <Fact>
    Public Sub RoutineRemindListsTodaysBirthdaysEventsAndAppointments()
        Fresh()
        For Each m In {New With {.No = "M001", .Name = "张丽", .Born = Today.AddYears(-36)}, New With {.No = "M002", .Name = "王芳", .Born = Today.AddYears(-41)}, New With {.No = "M003", .Name = "李娜", .Born = Today.AddYears(-30).AddDays(-3)}}
            Db("MEMBER").Add(New Hashtable From {{"MEMBER_NO", m.No}, {"MEMBER_NAME", m.Name}, {"SEX", 1}, {"MOBILE_NO", "1380000000" & m.No.Last}, {"BIRTHDAY_YEAR", m.Born.ToString("yyyy-MM-dd")}, {"Calendar_Judgment", "0"}})
        Next
        ' A solar-calendar member whose stored lunar text is today's is not a birthday today.
        Db("MEMBER").Add(New Hashtable From {{"MEMBER_NO", "M004"}, {"MEMBER_NAME", "赵敏"}, {"BIRTHDAY_YEAR", Today.AddDays(-40).ToString("yyyy-MM-dd")}, {"Calendar_Judgment", "0"}, {"Lunar_Calendar", New LORRIDEX.Turndate().nlgl(Now, False, False)}})
        For Each e In {New With {.Title = "回访张丽", .Day = Today}, New With {.Title = "昨天的事", .Day = Today.AddDays(-1)}}
            Db("EVENT_ALERT").Add(New Hashtable From {{"TITLE", e.Title}, {"CONTENT", "电话回访"}, {"ALERT_DATE", e.Day.ToString}, {"EVENT_STATUS", "未完成"}, {"MEMBER_ID", 1}})
        Next
        Db("Member_Reservation").Add(New Hashtable From {{"ALERT_DATE", Today.AddHours(15).ToString}, {"MEMBER_NAME", "王芳"}, {"MOBILE_NO", "13800000002"}, {"PRODUCT_NAME", "面部护理"}, {"GUIDE_NAME", "小陈"}, {"EVENT_STATUS", "预约"}, {"COMMENT", ""}})
        Dim r As Object = Show(New WindowsApplication1.RoutineRemind)
        Assert.Equal({"张丽", "王芳"}, Column(F(r, "ListViewEx2"), 1))
        Assert.Equal({"回访张丽"}, Column(F(r, "ListViewEx1"), 0))
        Assert.Equal({"王芳"}, Column(F(r, "ListViewEx3"), 0))
        Assert.Equal({"会员生日提醒", "事件提醒", "预约管理"}, {Opens(r, "Label1"), Opens(r, "Label2"), Opens(r, "Label3")})
    End Sub

    <Fact>
    Public Sub BasicRemindListsTheProductsBelowTheirMinimumStock()
        Fresh()
        Db("Product_Group").Add(New Hashtable From {{"GROUP_NAME", "护肤品"}, {"GROUP_Type", "商品"}})
        For Each p In {New With {.No = "P001", .Name = "保湿霜", .Stock = 2}, New With {.No = "P002", .Name = "洁面乳", .Stock = 50}}
            Db("PRODUCT_INFO").Add(New Hashtable From {{"PRODUCT_NO", p.No}, {"PRODUCT_NAME", p.Name}, {"PRODUCT_GROUP_ID", 1}, {"SALE_PRICE", 128.0}, {"STOCK_NUM", p.Stock}, {"Min_STOCK_NUM", 5}, {"PRODUCT_Type", "商品"}, {"Bar_Code", "69" & p.No}, {"STORAGE_UNITS", "瓶"}})
        Next
        ' A member who owes money, with no landline, address or grade stored.
        Db("MEMBER").Add(New Hashtable From {{"MEMBER_NO", "M001"}, {"MEMBER_NAME", "张丽"}, {"MOBILE_NO", "13800000001"}, {"Owe_Money", 50.0}})
        Dim b As Object = Show(New WindowsApplication1.BasicRemind)
        Assert.Equal({"M001"}, Column(F(b, "ListViewEx1"), 0))
        Assert.Equal({"P001"}, Column(F(b, "ListViewEx3"), 0))
        Assert.Equal({"保湿霜", "护肤品", "2"}, {Column(F(b, "ListViewEx3"), 2)(0), Column(F(b, "ListViewEx3"), 3)(0), Column(F(b, "ListViewEx3"), 4)(0)})
        Assert.Equal({"商品入库", "会员档案统计"}, {Opens(b, "Label3"), Opens(b, "Label1")})
    End Sub
End Class
