Imports System.IO
Imports System.Reflection
Imports Xunit

' Issue 17: the member statistics screens (jobs 41-52) built as MenuClick builds them, on a fresh
' MkData.mdb holding two members, each with records 3 days ago and today (inside a week) and one
' 40 days ago (outside it).
Public Class StatisticsTests
    Private conn As OleDbConnection

    Private Function Db(ByVal table As String) As CallaFen.CallaFen
        Return New CallaFen.CallaFen(conn, table)
    End Function

    Private Sub Add(ByVal table As String, ByVal ParamArray kv() As Object)
        Dim ht As New Hashtable
        For i As Integer = 0 To kv.Length - 1 Step 2
            ht.Add(kv(i), kv(i + 1))
        Next
        Db(table).Add(ht)
    End Sub

    Private Shared ReadOnly Days() As Integer = {0, -3, -40}

    ' A fresh MkData.mdb with members M001 王丽 and M002 李娜, and the screen docked in a shown form.
    Private Function Screen(Of T As {Control, New})() As T
        UseOutAsStartupPath()
        If LORRIDEX.MK.OleConn.State = ConnectionState.Open Then LORRIDEX.MK.OleConn.Close()
        conn = New OleDbConnection(FreshDb())
        For m As Integer = 1 To 2
            Add("MEMBER", "MEMBER_NO", "M00" & m, "MEMBER_NAME", If(m = 1, "王丽", "李娜"), "BALANCE", 100.0, "BONUS", 50.0, "Owe_Money", 0.0,
                "VALIDITY_DATE", Now.AddYears(1).ToString, "MEMBER_STATE", "Y", "MEMBER_GRADE_ID", 1, "REG_DATE", Now.AddDays(Days(m - 1)).ToString)
        Next
        Dim c As New T
        c.Tag = Db("sys_admin").Find("", "", "").Rows(0)
        Dim f As New Form With {.Size = New Size(1040, 660)}
        c.Dock = DockStyle.Fill
        f.Controls.Add(c)
        f.Show()
        Application.DoEvents()
        Return c
    End Function

    ' A control or WithEvents field of the screen (they are Friend/Private).
    Private Shared Function F(ByVal o As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = o.GetType.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If p IsNot Nothing Then Return p.GetValue(o, Nothing)
        Return o.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

    Private Shared Sub Click(ByVal o As Object, ByVal button As String)
        CType(F(o, button), Button).PerformClick()
        Application.DoEvents()
    End Sub

    ' Sets the screen's two date pickers to a week ending today.
    Private Shared Sub LastWeek(ByVal o As Object, ByVal start As String, ByVal [end] As String)
        F(o, start).Value = Today.AddDays(-7)
        F(o, [end]).Value = Today
    End Sub

    ' The grid's first column, data rows only.
    Private Shared Function Column0(ByVal grid As DataGridView) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(0).Value)).ToList()
    End Function

    ' A deal of each member on each of Days: DEAL_HISTORY_ID D<member><n>, 100 a deal.
    Private Sub AddDeals()
        For m As Integer = 1 To 2
            For n As Integer = 0 To 2
                Dim d As Date = Today.AddDays(Days(n)).AddHours(10)
                Add("DEAL_HISTORY", "DEAL_HISTORY_ID", "D" & m & n, "MEMBER_NO", m, "OPERATOR_ID", "admin", "DEAL_DATETIME", d.ToString, "DEAL_DATE", d.ToString,
                    "YINGSHOU_MONEY", 100.0, "SHISHOU_MONEY", 100.0, "YOUHUI_MONEY", 0.0, "SHISHOU_CASH", 100.0, "KOUCHU_CARD_BALANCE", 0.0,
                    "KOUCHU_DEALTIME", 0, "GET_BONUS", 10.0, "PAY_TYPE", "订单结算", "SHOPPING_GUIDE_ID", 1)
                Add("DEAL_DETAIL", "DEAL_HISTORY_ID", "D" & m & n, "MEMBER_NO", m, "SHOPPING_GUIDE_ID", 1, "OPERATOR_ID", "admin", "PRODUCT_INFO_ID", "P01",
                    "PRODUCT_NAME", "面霜", "PRODUCT_GROUP_NAME", "护肤", "ORIGINAL_PRICE", 100.0, "DEAR_PRICE", 100.0, "BUY_COUNT", 1, "TOTAL_PRICE", 100.0,
                    "GET_BONUS", 10.0, "DEAL_DATE", d.ToString, "COMMISSION_MONEY", 5.0, "PRODUCT_Type", "商品", "Charge_package", 0.0)
            Next
        Next
    End Sub

    <Fact>
    Public Sub ConsumeStatListsTheDealsOfTheChosenDays()
        Dim c As LORRIDEX.ConsumeStat = Screen(Of LORRIDEX.ConsumeStat)()
        AddDeals()
        LastWeek(c, "StarData", "EndData")
        Click(c, "ButtonX1")
        Dim rows As List(Of String) = Column0(F(c, "DataGridViewX1"))
        Assert.Equal({"D10", "D11", "D20", "D21"}, rows.Take(4).OrderBy(Function(s) s))
        Assert.Equal("合计：", rows(5))
        Assert.Equal(400.0, Val(F(c, "YINGSHOU_MONEY").Text))
    End Sub
End Class
