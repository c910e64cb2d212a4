''' <summary>
''' Fills the form's labels from a member DataRow and passes that row to MemberEvent1 to load its
''' events; the empty Load handler fills nothing, so callers must call LoadData.
''' </summary>
Public Class TanPing

    Private Sub TanPing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    '加载会员及事件信息
    Public Sub LoadData(ByVal member As DataRow)
        MEMBER_NO.Text = member("MEMBER_NO")
        MEMBER_GRADE_ID.Text = MK.GetMemberGrade(member("MEMBER_GRADE_ID"))
        ' "0" shows 男; any other value, including an empty or null SEX, shows 女.
        If member("SEX").ToString() = "0" Then
            SEX.Text = "男"
        Else
            SEX.Text = "女"
        End If

        MEMBER_NAME.Text = member("MEMBER_NAME")
        ' ToString lets a null TEL or MOBILE_NO show as blank text.
        TEL.Text = member("TEL").ToString()
        MOBILE_NO.Text = member("MOBILE_NO").ToString()
        MemberEvent1.LoadEvent(member)
    End Sub
End Class
