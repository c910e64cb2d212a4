' Records a customer revisit for one member. Picking a member in the xuanzehuiyuan dialog raises
' an event that fills the member fields. Loading fills the staff list, sets default selections,
' the date and the operator, and enables saving only if a permission check passes. Saving writes
' the form values through the CallaFen wrapper bound to Customers_New, adds the newest
' Customers_ID for that member to the same table of values, and hands that table to MK.AddSQL.
Imports CallaFen
Public Class CRM
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Customers_New")
    ''' <summary>
    ''' Declared WithEvents so the picker's xuanzehuiyuan event reaches the handler below; the same
    ''' dialog instance is reused each time it opens.
    ''' </summary>
    Dim WithEvents xuanzehuiyuan1 As New xuanzehuiyuan
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        xuanzehuiyuan1.ShowDialog()
    End Sub
    ''' <summary>
    ''' ID receives the numeric member id, which both saving and the history view require to be
    ''' non-empty.
    ''' </summary>
    Private Sub xuanzehuiyuan1_xuanzehuiyuan1(ByVal memberno As String, ByVal membername As String, ByVal MEMBER_ID1 As Integer, ByVal SEX As String, ByVal TEL As String, ByVal MOBILE_NO As String) Handles xuanzehuiyuan1.xuanzehuiyuan
        MEMBER_NO.Text = memberno
        MEMBER_NAME.Text = membername
        TEL1.Text = TEL
        TextBoxX5.Text = SEX
        ID.Text = MEMBER_ID1
        MOBILE_NO1.Text = MOBILE_NO
    End Sub
    '载入
    Private Sub CRM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        huifang.Focus()
        MK.Load_Shopping_GUIDE(renyuan)
        ' The first item is selected only when the list has items. Saving calls
        ' SelectedItem.ToString on both lists, which needs a selection.
        If zhuangtai.Items.Count > 0 Then zhuangtai.SelectedIndex = 0
        If renwu.Items.Count > 0 Then renwu.SelectedIndex = 0
        HUIFANG_DATE.Value = Now
        ' The operator box (read on save) shows the operator of the Tag row.
        TextBoxX4.Text = Me.Tag("ADMIN_ID").ToString
        ' Called last, so the buttons reflect the KEHUHUIFANG permission once the form is shown.
        Call jieduanxuanxian()
    End Sub
    '保存
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If ID.Text = "" Then
            MsgBox("    对不起，您没有选择会员！   ", MsgBoxStyle.Information, "操作错误")
            Exit Sub
        End If
        If renyuan.SelectedItem Is Nothing Then
            MsgBox("    对不起，您没有选择人员！   ", MsgBoxStyle.Information, "操作错误")
            Exit Sub
        End If
        Dim args As New Hashtable
        ' A theme that is empty or only spaces is stored as the placeholder "<空>".
        If huifang.Text.Trim = "" Then
            args.Add("Theme", "<空>")
        Else
            args.Add("Theme", huifang.Text)
        End If
        args.Add("Member_ID", ID.Text)
        args.Add("Member_NAME", MEMBER_NAME.Text)
        args.Add("Mobile_Number", MOBILE_NO1.Text)
        args.Add("Type_Of_Task", renwu.SelectedItem.ToString)
        ' Stores the GUIDE_ID value from the selected staff item's tag, not its display text.
        args.Add("Staff", renyuan.SelectedItem.tag("GUIDE_ID"))
        args.Add("Revisiting_Time", HUIFANG_DATE.Value.ToString)
        args.Add("Detailed", COMMENT.Text)
        args.Add("Return_Visit_Results", jieguo.Text)
        args.Add("Status", zhuangtai.SelectedItem.ToString)
        args.Add("OPERATOR_ID", TextBoxX4.Text)
        mydb.Add(args)
        ' This must run after mydb.Add so that MAX(Customers_ID) for this member finds the row
        ' just inserted. ID.Text is joined straight into the condition text.
        args.Add("Customers_ID", MK.GetFeileValue("Customers_New", "Customers_ID", "Customers_ID=(SELECT MAX(Customers_ID) FROM Customers_New WHERE Member_ID=" + ID.Text + ")"))
        MK.AddSQL("Customers_New", args, "")
        MsgBox("    客户回访登记成功！   ", MsgBoxStyle.Information, "登记成功")
    End Sub
    '所有回访记录
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        If ID.Text.Trim <> "" Then
            Dim Member_ID As String = ID.Text.Trim
            Dim NAME As String = MEMBER_NAME.Text.Trim
            Dim ADMIN_ID As String = Me.Tag("ADMIN_ID")
            Dim CRMDetails As New CRMDetails
            CRMDetails.Memeber_ID(Member_ID, NAME, ADMIN_ID)
            CRMDetails.ShowDialog()
            CRMDetails.Dispose()
        Else
            MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
        End If
    End Sub
    '会员信息
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Any error while opening the profile is shown in a message.
        Try
            ' The check uses MEMBER_NO but the lookup uses ID; the picker event sets both
            ' together.
            If MEMBER_NO.Text.Trim <> "" Then
                Dim Member_ID As String = ID.Text.Trim
                Dim MemberDetails As New MemberDetails
                MemberDetails.ShowMemeber(Member_ID)
                MemberDetails.ShowDialog()
            Else
                MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "错误")
        End Try
    End Sub
    ''' <summary>
    ''' Without the KEHUHUIFANG permission, saving and ButtonX2 are disabled and the tishi hint is
    ''' shown.
    ''' </summary>
    Public Sub jieduanxuanxian()
        If MK.gongnenquanxian("KEHUHUIFANG") = True Then
            tishi.Visible = False
            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
        Else
            tishi.Visible = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = False
        End If
    End Sub
End Class
