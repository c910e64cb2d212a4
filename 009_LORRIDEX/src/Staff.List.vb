' Shows staff rows from mydb in ListViewEx1 and checks whether a number is listed; it opens the
' shared MK.OleConn on load if closed and closes it on dispose if open.
Imports CallaFen.CallaFen
Imports DevComponents.DotNetBar
Partial Public Class Staff
    Inherits System.Windows.Forms.UserControl

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        LoadVwList()
        MK.Load_zhiwu(zhiwu_GRADE_ID)

        EMPLOYEE.Focus()
        ButtonX2.Enabled = False
        ButtonX3.Enabled = False
        ButtonX4.Enabled = False

        jieduanxuanxian()
        jiandangxuanxian()
    End Sub
    Public Sub LoadVwList()
        Dim vw As ListViewItem
        Dim tb As New DataTable
        tb = mydb.Find("", "", "")
        ListViewEx1.Items.Clear()
        For i As Integer = 0 To tb.Rows.Count - 1
            vw = New ListViewItem
            vw.Text = tb.Rows(i).Item("GUIDE_NO")
            vw.SubItems.Add(tb.Rows(i).Item("GUIDE_NAME"))
            ' A null or empty TEL_FIELD adds no phone subitem, so that column shows blank; the
            ' row's field is then set to "", so readers of the Tag row get a string rather than
            ' DBNull.
            If tb.Rows(i).Item("TEL_FIELD").ToString <> "" Then
                vw.SubItems.Add(tb.Rows(i).Item("TEL_FIELD"))
            Else
                tb.Rows(i).Item("TEL_FIELD") = ""
            End If
            ' Tag holds the whole source DataRow, including columns not shown in the list.
            vw.Tag = tb.Rows(i)
            ListViewEx1.Items.Add(vw)
        Next
        tb = Nothing
        vw = Nothing
    End Sub
    Public Function Find(ByVal guideNo As String) As Boolean
        Find = False
        ' A linear scan comparing only item text (GUIDE_NO); it returns True at the first match
        ' and False for an empty list.
        For Each Tmp As ListViewItem In ListViewEx1.Items
            If Tmp.Text = guideNo Then
                Find = True : Exit Function
            End If
        Next
    End Function
End Class
