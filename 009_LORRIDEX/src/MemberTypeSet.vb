' Maintains the Member_Grade table from one form. Rows are listed with their name and discount,
' and selecting one fills the add, edit and delete fields and stores its id in MEMBER_GRADE_ID,
' which the edit and delete buttons then use. Every change is sent both to mydb and to the
' matching MK SQL helper, then the list is reloaded so the Tag rows stay current. The shared
' MK.OleConn is opened on load and closed when the form is disposed.
Imports System.Windows.Forms
Imports CallaFen

Public Class MemberTypeSet

    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Member_Grade")
    ''' <summary>
    ''' Id of the last selected grade, shared by the selection handler and the edit and delete
    ''' buttons.
    ''' </summary>
    Private MEMBER_GRADE_ID As Integer

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then MK.OleConn.Close()
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If

        Call LoadVwList()
    End Sub

    Sub LoadVwList()
        Dim rs As DataTable
        Dim i As Integer
        rs = New DataTable
        Dim VWItem As ListViewItem
        rs = mydb.Find("", "", "")
        ListViewEx1.Items.Clear()  '清空
        For i = 0 To rs.Rows.Count - 1
            VWItem = New ListViewItem

            VWItem.Text = CStr(rs.Rows(i).Item("GRADE_NAME"))
            VWItem.SubItems.Add(rs.Rows(i).Item("DISCOUNT_PERCENT"))
            ' The DataRow is kept in Tag so the selection handler can read the id and fields
            ' without another query.
            VWItem.Tag = rs.Rows(i)
            ListViewEx1.Items.Add(VWItem)
        Next
        rs = Nothing
        VWItem = Nothing
    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' ItemSelectionChanged also fires on deselection; with nothing selected, the fields and
        ' MEMBER_GRADE_ID keep their last values, so edit and delete still act on that row.
        If sender.SelectedItems.count > 0 Then
            ' The string from the row is converted back to Integer on assignment.
            MEMBER_GRADE_ID = sender.SelectedItems(0).tag("MEMBER_GRADE_ID").ToString()
            GRADE_NAME.Text = sender.SelectedItems(0).tag("GRADE_NAME").ToString()
            DISCOUNT_PERCENT.Text = sender.SelectedItems(0).tag("DISCOUNT_PERCENT").ToString()

            ' RGRADE_NAME keeps the original name so the edit handler can tell a rename from an
            ' unchanged name.
            NGRADE_NAME.Text = sender.SelectedItems(0).tag("GRADE_NAME").ToString()
            RGRADE_NAME.Text = sender.SelectedItems(0).tag("GRADE_NAME").ToString()
            NDISCOUNT_PERCENT.Text = sender.SelectedItems(0).tag("DISCOUNT_PERCENT").ToString()

            SGRADE_NAME.Text = sender.SelectedItems(0).tag("GRADE_NAME").ToString()
        End If
    End Sub

    ''' <summary>
    ''' Exact match against the displayed names with no trimming, so " Gold" and "Gold" count as
    ''' different; an empty list gives False.
    ''' </summary>
    Public Function Find(ByVal FieldName As String) As Boolean
        Dim Item As ListViewItem
        Find = False
        For Each Item In ListViewEx1.Items
            If Item.Text = FieldName Then
                Find = True
                Exit For
            End If
        Next
    End Function


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If GRADE_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入会员分类名称！   ", MsgBoxStyle.Information, "会员分类设置")
            GRADE_NAME.Focus()
            Exit Sub
        End If

        If Find(GRADE_NAME.Text) = True Then
            MsgBox("  已经有该会员分类，请重新输入！   ", MsgBoxStyle.Information, "会员分类设置")
            Exit Sub
        End If

        Dim ht As Hashtable
        ht = New Hashtable
        ht.Add("GRADE_NAME", GRADE_NAME.Text)
        ht.Add("DISCOUNT_PERCENT", DISCOUNT_PERCENT.Text)
        mydb.Add(ht)

        ' The new id is read back by name, so this must follow mydb.Add and relies on names being
        ' unique, which the Find check above enforces; doubling quotes keeps a name like O'Neil
        ' inside the literal as 'O''Neil'.
        ht.Add("MEMBER_GRADE_ID", MK.GetFeileValue("Member_Grade", "MEMBER_GRADE_ID", "GRADE_NAME='" & GRADE_NAME.Text.Replace("'", "''") & "'"))
        MK.AddSQL("Member_Grade", ht, "")

        Call LoadVwList()
        MsgBox("    会员分类信息添加成功！   ", MsgBoxStyle.Information, "会员分类设置")
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Only renaming the grade named 普通会员 is refused; its discount can still be changed.
        If RGRADE_NAME.Text = "普通会员" And NGRADE_NAME.Text <> "普通会员" Then
            MsgBox("    [普通会员]不能修改！   ", MsgBoxStyle.Information, "会员分类设置")
            Exit Sub
        End If
        If NGRADE_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入会员分类名称！   ", MsgBoxStyle.Information, "会员分类设置")
            NGRADE_NAME.Focus()
            Exit Sub
        End If

        ' A match is allowed when the name is unchanged: keeping Gold as Gold passes, but renaming
        ' Gold to an existing Silver is refused.
        If Find(NGRADE_NAME.Text) = True And RGRADE_NAME.Text <> NGRADE_NAME.Text Then
            MsgBox("  已经有该会员分类，请重新输入！   ", MsgBoxStyle.Information, "会员分类设置")
            Exit Sub
        End If

        Dim ht As Hashtable
        ht = New Hashtable
        ht.Add("GRADE_NAME", NGRADE_NAME.Text)
        ht.Add("DISCOUNT_PERCENT", NDISCOUNT_PERCENT.Text)
        mydb.Update(ht, "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID)
        MK.UpdateSQL("Member_Grade", ht, "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID & "", "", False)

        Call LoadVwList()
        MsgBox("    会员分类信息修改成功！   ", MsgBoxStyle.Information, "会员分类设置")
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' A non-empty result means some MEMBER row still refers to this grade id, so deletion
        ' stops before any confirmation is asked.
        If MK.GetFeileValue("MEMBER", "MEMBER_GRADE_ID", "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID) <> "" Then
            MsgBox("    [会员分类]已经使用，不能删除！   ", MsgBoxStyle.Information, "会员分类设置")
            Exit Sub
        End If
        If SGRADE_NAME.Text = "普通会员" Then
            MsgBox("    [会员分类]不能删除！   ", MsgBoxStyle.Information, "会员分类设置")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该会员分类！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "会员分类设置") = MsgBoxResult.Ok Then
            Call mydb.Delete("MEMBER_GRADE_ID=" & MEMBER_GRADE_ID)
            ' Both stores are cleared with the same condition before the list is reloaded.
            MK.DeleteSQL("Member_Grade", "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID, "")
            Call LoadVwList()
            MsgBox("    会员分类删除成功！   ", MsgBoxStyle.Information, "会员分类设置")
        End If
    End Sub
End Class
