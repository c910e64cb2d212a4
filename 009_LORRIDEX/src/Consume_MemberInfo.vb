' Shows one member's details and remaining per-product usage counts, then lets the user open two
' modal dialogs for that member. LoadMemberInfo fills the labels from a member row and a
' product-to-count table, sums the counts into a total and raises zongcisu with it. Both button
' handlers read the member ID and name back from the labels, so LoadMemberInfo must run first. The
' shared OleConn is opened on load and closed on dispose.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports CallaFen

Public Class Consume_MemberInfo

    Private mydb As New CallaFen.CallaFen(OleConn, "MEMBER_GRADE")
    ''' <summary>
    ''' Raised only at the end of LoadMemberInfo, carrying the sum of all counts in the ChargeCount
    ''' table.
    ''' </summary>
    Public Event zongcisu(ByVal zongcisu1 As Integer)

    ''' <summary>
    ''' Disposing this form closes the shared OleConn connection.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only a Closed connection is opened; any other state is left as it is.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
    End Sub

#Region "????¨º??????¡§¡é??¨®??"
    Public Sub LoadMemberInfo(ByVal Member As DataRow, ByVal ChargeCount As Hashtable)
        MEMBER_NAME.Text = Member("MEMBER_NAME").ToString
        ' Any MEMBER_STATE other than "Y", including a null value whose ToString is empty, shows
        ' the locked text.
        If Member("MEMBER_STATE").ToString = "Y" Then
            MEMBER_STATE.Text = "有效"
        Else
            MEMBER_STATE.Text = "挂失，被锁定"
        End If
        BALANCE.Text = Member("BALANCE").ToString
        ' A SEX value that is null or other than 0, 1 or 2 leaves the box empty.
        SEX_1.Text = ""
        If IsDBNull(Member("SEX")) Then
        ElseIf Member("SEX") = 1 Then
            SEX_1.Text = "女"
        ElseIf Member("SEX") = 0 Then
            SEX_1.Text = "男"

        ElseIf Member("SEX") = 2 Then
            SEX_1.Text = "????"
        End If
        ' A null Owe_Money converts to an empty string, so the box shows 0.
        If Member("Owe_Money").ToString <> "" Then
            Me.Amount_Owed.Text = Member("Owe_Money").ToString
        Else
            Me.Amount_Owed.Text = 0
        End If

        BONUS.Text = Member("BONUS").ToString
        ' CInt expects a non-null numeric MEMBER_GRADE_ID.
        MEMBER_GRADE_ID.Text = GetMemberGrade(CInt(Member("MEMBER_GRADE_ID")))
        Me.MEMBER_ID1.Text = Member("MEMBER_ID")
        ' Clearing first stops a second load from appending to the previous member's lines.
        LEAVING_DEAL_TIMES.Items.Clear()
        Dim chargeEntry As Object
        Dim total As Integer = 0
        For Each chargeEntry In ChargeCount
            ' Each key is a product number used to look up the product's name. For example, {P01:
            ' 3, P02: 2} gives "[P01]name 3次" and "[P02]name 2次", and then the total line "总次数：5".
            LEAVING_DEAL_TIMES.Items.Add("[" & chargeEntry.key & "]" & GetFeileValue("PRODUCT_INFO", "PRODUCT_NAME", "PRODUCT_NO='" & chargeEntry.key & "'") & " " & chargeEntry.value & "次")
            total = total + chargeEntry.value
        Next
        LEAVING_DEAL_TIMES.Items.Add("总次数：" & total)
        ' Selects the total line, which is always added last.
        LEAVING_DEAL_TIMES.SelectedIndex = LEAVING_DEAL_TIMES.Items.Count - 1
        RaiseEvent zongcisu(total)
    End Sub
#End Region

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Try
            ' An empty ID means no member has been loaded, so the user is told to select one.
            If Me.MEMBER_ID1.Text.Trim <> "" Then
                Dim Memeber_ID As String
                Memeber_ID = Me.MEMBER_ID1.Text.Trim
                Dim cePeForm As pifuceshi
                Dim Member_Name As String = Me.MEMBER_NAME.Text.Trim
                cePeForm = New pifuceshi
                ' The ID and name are passed before ShowDialog so the dialog opens for this
                ' member.
                cePeForm.Memeber_ID(Memeber_ID, Member_Name)

                cePeForm.ShowDialog()
            Else
                MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Try
            If Me.MEMBER_ID1.Text.Trim <> "" Then
                Dim hueifang As kehuhuifang
                Dim Member_ID As String
                Member_ID = Me.MEMBER_ID1.Text.Trim
                Dim Member_Name As String = Me.MEMBER_NAME.Text.Trim

                hueifang = New kehuhuifang
                hueifang.Memeber_ID(Member_ID, Member_Name)
                hueifang.ShowDialog()
            Else
                MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
