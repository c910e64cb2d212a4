Imports System.Reflection
Imports Xunit

' Events that no code handled. Each screen is built as MenuClick (the UserControl with
' the operator's row as Tag, docked in a shown Form) or a section panel (the Form twin, caozuoyuan
' set, shown) builds it, on a fresh MkData.mdb with two members. The skin test is a paid feature
' (PIFUCESHI) that the trial refuses: its member button is run through its handler.
Public Class EventsTests
    Private conn As OleDbConnection

    Private Function Value(ByVal sql As String) As Object
        Return New CallaFen.CallaFen(conn, "MEMBER").Find(sql).Rows(0)(0)
    End Function

    Private Function Open(Of T As {Control, New})() As Object
        conn = New OleDbConnection(FreshDb())
        Dim members As New CallaFen.CallaFen(conn, "MEMBER")
        For Each m In {New With {.No = "M001", .Name = "王丽", .Mobile = "13800000001"}, New With {.No = "M002", .Name = "李娜", .Mobile = "13800000002"}}
            members.Add(New Hashtable From {{"MEMBER_NO", m.No}, {"MEMBER_NAME", m.Name}, {"MOBILE_NO", m.Mobile}, {"BALANCE", 500.0},
                {"BONUS", 0}, {"LEAVING_DEAL_TIMES", 0}, {"Owe_Money", 0}, {"SEX", 1}, {"VALIDITY_DATE", Now.AddYears(1).ToString}, {"REG_DATE", Now.ToString},
                {"MEMBER_STATE", "Y"}, {"MEMBER_GRADE_ID", 1}, {"BIRTHDAY_YEAR", "1990-01-01"}, {"IDENTITY_TYPE", 0}})
        Next
        Dim o As Object = New T
        AnswerDialogs(Sub() ShowScreen(o, New CallaFen.CallaFen(conn, "sys_admin").Find("", "ADMIN_ID='admin'", "").Rows(0)))
        Return o
    End Function


    Private Shared Function Click(ByVal o As Object, ByVal button As String, Optional ByVal answer As DialogResult = DialogResult.OK) As String
        Return String.Join("|", AnswerDialogs(Sub() F(o, button).PerformClick(), answer))
    End Function

    ' Finds a member by card number in the screen's member search (Consume_Search).
    Private Shared Sub PickMember(ByVal screen As Object, ByVal no As String)
        F(F(screen, "Consume_Search1"), "MemberNoOrName").Text = no
        F(F(screen, "Consume_Search1"), "ButtonX1").PerformClick()
    End Sub

    <Fact>
    Public Sub AChosenMemberFillsTheCrmAndSkinTestScreens()
        For Each t As Type In {GetType(LORRIDEX.CRM), GetType(LORRIDEX.CRM1), GetType(LORRIDEX.SkinTest), GetType(LORRIDEX.SkinTest1)}
            Dim s As Object = GetType(EventsTests).GetMethod("Open", BindingFlags.Instance Or BindingFlags.NonPublic).MakeGenericMethod(t).Invoke(Me, Nothing)
            Dim picker As Form = F(s, "xuanzehuiyuan1"), query As String = ""
            Dim pick As New Timer With {.Interval = 50, .Enabled = True}
            AddHandler pick.Tick, Sub()
                                      If Not picker.Visible Then Exit Sub
                                      F(picker, "huiyuan_text1").Text = query
                                      F(picker, "ButtonX2").PerformClick()
                                      F(picker, "ButtonX12").PerformClick()
                                  End Sub
            For Each query In {"无此会员", "M002"}
                t.GetMethod("ButtonX4_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(s, {s, EventArgs.Empty})
                If query <> "M002" Then Assert.Equal("", F(s, "MEMBER_NO").Text)
            Next
            Assert.Equal(t.Name & " M002 李娜 13800000002 女 2", String.Join(" ", t.Name, F(s, "MEMBER_NO").Text, F(s, "MEMBER_NAME").Text, F(s, "MOBILE_NO1").Text, F(s, "TextBoxX5").Text, F(s, "ID").Text))
            pick.Dispose()
            CType(If(TypeOf s Is Form, s, s.Parent), Form).Close()
        Next
    End Sub

    <Fact>
    Public Sub HYFunds1RechargesACard()
        Dim h As Object = Open(Of LORRIDEX.HYFunds1)()
        Assert.Contains("请选择会员", Click(h, "ButtonX4"))
        PickMember(h, "M002")
        Assert.Contains("没有填写任何充值信息", Click(h, "ButtonX4"))
        F(h, "BALANCE1").Value = 200
        Assert.Contains("充值成功", Click(h, "ButtonX4", DialogResult.Yes))
        Assert.Equal(700.0, CDbl(Value("select BALANCE from MEMBER where MEMBER_NO='M002'")))
        Assert.Equal(200.0, CDbl(Value("select CHARGE_NUM from CHARGE_HISTORY where MEMBER_NO='2' and OPERATOR_ID='admin'")))
        ' Paying 10 of a debt of 30 while 100 goes on the card leaves 20 owing.
        Call New CallaFen.CallaFen(conn, "MEMBER").Update(New Hashtable From {{"Owe_Money", 30.0}}, "MEMBER_NO='M002'")
        PickMember(h, "M002")
        F(h, "BALANCE1").Value = 100
        F(h, "qiankuan_1").Value = 10
        Assert.Contains("充值成功", Click(h, "ButtonX4", DialogResult.Yes))
        Assert.Equal(20.0, CDbl(Value("select Owe_Money from MEMBER where MEMBER_NO='M002'")))
    End Sub

    <Fact>
    Public Sub AChangedCardNumberShowsInMember()
        For Each t As Type In {GetType(LORRIDEX.Member), GetType(LORRIDEX.Member1)}
            Dim m As Object = GetType(EventsTests).GetMethod("Open", BindingFlags.Instance Or BindingFlags.NonPublic).MakeGenericMethod(t).Invoke(Me, Nothing)
            PickMember(m, "M001")
            Dim changer As Form = F(m, "myChangeNo"), texts As New List(Of String)
            AddHandler changer.Shown, Sub()
                                          For Each no As String In {"M002", "M009"}
                                              F(changer, "New_MEMBER_NO").Text = no
                                              texts.AddRange(AnswerDialogs(Sub() F(changer, "ButtonX1").PerformClick()))
                                          Next
                                      End Sub
            F(m, "ButtonX4").PerformClick()
            Assert.Matches("会员卡号重复.*\|.*会员换卡成功！新会员卡号为：M009", String.Join("|", texts))
            Assert.Equal("M009", F(m, "MEMBER_NO").Text)
            Assert.Equal(1L, CLng(Value("select count(*) from MEMBER where MEMBER_NO='M009' and MEMBER_NAME='王丽'")))
            CType(If(TypeOf m Is Form, m, m.Parent), Form).Close()
        Next
    End Sub

    <Fact>
    Public Sub DraggingTheTitlePictureMovesTheWindow()
        For Each t As Type In {GetType(LORRIDEX.AddFondsStat1), GetType(LORRIDEX.ConsumeStat1), GetType(LORRIDEX.HYFunds1), GetType(LORRIDEX.PruductSet1),
                               GetType(LORRIDEX.Return_Customers1), GetType(LORRIDEX.Staff1), GetType(LORRIDEX.frmSetUserInfoToK281)}
            Dim w As Form = GetType(EventsTests).GetMethod("Open", BindingFlags.Instance Or BindingFlags.NonPublic).MakeGenericMethod(t).Invoke(Me, Nothing)
            Dim pic As PictureBox = F(w, "PictureBox1")
            Dim raise As Action(Of String, Integer, Integer) = Sub(ev, x, y) GetType(Control).GetMethod("On" & ev, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(pic, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
            Dim start As Point = w.Location
            raise("MouseMove", 60, 40)
            Assert.Equal(start, w.Location)
            raise("MouseDown", 10, 10)
            Dim expected As Point = w.PointToScreen(New Point(60, 40))
            expected.Offset(-10, -(10 + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height))
            raise("MouseMove", 60, 40)
            Assert.Equal(expected, w.Location)
            w.Close()
        Next
    End Sub
End Class
