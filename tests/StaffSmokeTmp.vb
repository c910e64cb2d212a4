Imports System.Reflection
Imports Xunit
Public Class StaffSmokeTmp
    <Fact>
    Public Sub Smoke()
        Dim out As New Text.StringBuilder
        Dim conn As New OleDbConnection(FreshDb())
        Dim h As New Hashtable From {{"GUIDE_NO", "01"}, {"GUIDE_NAME", "张敏"}}
        Call New CallaFen.CallaFen(conn, "SHOPPING_GUIDE").Add(h)
        For Each job As String() In {({"TrackRecord1", "ButtonX1_Click"}), ({"REGISTRATION1", "ButtonX1_Click"}), ({"REGISTRATION1", "ButtonX2_Click"}), ({"PanliStat1", "ButtonX4_Click"}), ({"RechargeCommission1", "ButtonX1_Click"}), ({"ServiceCommission1", "ButtonX1_Click"}), ({"MsmStat1", "ButtonX3_Click"}), ({"MsmStat1", "ButtonX4_Click"}), ({"PayrollAccounting", "ButtonX2_Click"}), ({"PanliSet", "ButtonX1_Click"}), ({"frmMain1", "btn_SaveConfig_Click"}), ({"frmMain1", "btn_Connection_Click"}), ({"frmCheck1", "btn_baseOk_Click"}), ({"frmCheck1", "btn_calcOk_Click"}), ({"frmCheck1", "btn_Sure_Click"}), ({"frmSetUserInfoToK281", "btn_Query_Click"}), ({"frmSetUserInfoToK281", "tsmi_UpAllUserInfo_Click"})}
            Try
                Dim c As Control = Nothing
                Dim texts0 = AnswerDialogs(Sub()
                                               c = Activator.CreateInstance(GetType(LORRIDEX.MK).Assembly.GetType("LORRIDEX." & job(0)))
                                               If TypeOf c Is Form Then
                                                   CType(c, Form).Show()
                                               Else
                                                   c.Tag = New CallaFen.CallaFen(conn, "sys_admin").Find("", "", "").Rows(0)
                                                   Dim f As New Form : f.Controls.Add(c) : f.Show()
                                               End If
                                               Application.DoEvents()
                                           End Sub)
                Dim m As MethodInfo = c.GetType.GetMethod(job(1), BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
                Dim texts = AnswerDialogs(Sub() m.Invoke(c, New Object() {c, EventArgs.Empty}))
                out.AppendLine(job(0) & "." & job(1) & ": load[" & String.Join("|", texts0) & "] click[" & String.Join("|", texts) & "]")
            Catch ex As Exception
                out.AppendLine(job(0) & "." & job(1) & ": EXC " & If(ex.InnerException, ex).ToString.Split(vbLf)(0) & " @ " & String.Join(" / ", If(ex.InnerException, ex).ToString.Split(vbLf).Skip(1).Take(4)))
            End Try
        Next
        IO.File.WriteAllText("/tmp/smoke.txt", out.ToString)
    End Sub
End Class
