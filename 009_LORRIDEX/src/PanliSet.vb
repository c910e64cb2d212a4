' Manages shopping guides on a form. On load it opens the connection and fills the list from mydb,
' and selecting a row copies that row's fields into the edit boxes and keeps its GUIDE_ID. The
' add, modify and delete buttons each write through mydb, pass the same change to AddSQL,
' UpdateSQL or DeleteSQL, and then reload the list. Modify and delete act on the GUIDE_ID kept
' from the last selection, so a row should be selected first.
Imports CallaFen

Public Class PanliSet

    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "Shopping_Guide")
    ''' <summary>
    ''' Set only by the selection handler, so it stays 0 until a row has been selected.
    ''' </summary>
    Dim GUIDE_ID As Integer

    '窗体卸载时关闭数据库连接
    Private Sub PruductSet_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' Only an open connection is closed, which pairs with the open done on load.
        If OleConn.State = ConnectionState.Open Then

            OleConn.Close()

        End If

    End Sub

    '窗体加载
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If OleConn.State = ConnectionState.Closed Then

            OleConn.Open()

        End If
        ' The list is filled only after the connection has been opened.
        LoadVwList()

    End Sub

    ''' <summary>
    ''' Rebuilds the list from the rows mydb.Find returns: column one is GUIDE_NO, column two is
    ''' GUIDE_NAME, and the whole DataRow goes in Tag so the selection handler can read GUIDE_ID
    ''' without another query.
    ''' </summary>
    Public Sub LoadVwList()
        Dim Item As ListViewItem
        Dim ds As New DataTable
        ds = mydb.Find("", "", "")

        ' Clearing first stops rows from doubling when the list is reloaded after an add, modify
        ' or delete.
        ListViewEx1.Items.Clear()

        For i As Integer = 0 To ds.Rows.Count - 1

            Item = New ListViewItem
            Item.Text = ds.Rows(i)("GUIDE_NO")
            Item.SubItems.Add(ds.Rows(i)("GUIDE_NAME"))
            Item.Tag = ds.Rows(i)
            Me.ListViewEx1.Items.Add(Item)

        Next

        ds = Nothing
        Item = Nothing

    End Sub

    ''' <summary>
    ''' Checks the loaded list, not the table, and returns True at the first item whose text equals
    ''' the given number.
    ''' </summary>
    Public Function Find(ByVal FieldName As String) As Boolean
        Find = False
        For Each Vw As ListViewItem In ListViewEx1.Items
            If Vw.Text = FieldName Then
                Find = True
                Exit For
            End If
        Next
    End Function

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' This event also fires when a row is deselected; with nothing selected, the boxes and
        ' GUIDE_ID keep their last values.
        If sender.SelectedItems.count > 0 Then
            ' The GUIDE_ID text read from the row's DataRow is converted implicitly to Integer.
            Me.GUIDE_ID = CType(sender.SelectedItems(0).tag, DataRow)("GUIDE_ID").ToString
            GUIDE_NO.Text = CType(sender.SelectedItems(0).tag, DataRow)("GUIDE_NO").ToString
            GUIDE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GUIDE_NAME").ToString
            NGUIDE_NO.Text = CType(sender.SelectedItems(0).tag, DataRow)("GUIDE_NO").ToString
            NGUIDE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GUIDE_NAME").ToString
            SGUIDE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GUIDE_NAME").ToString
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If GUIDE_NO.Text.Trim.Length = 0 Then
            MsgBox("    请输入导购编号！   ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "导购管理")
            GUIDE_NO.Focus()
            Exit Sub
        End If

        ' Find is reached only after the blank check, so an empty number is never looked up.
        If Find(GUIDE_NO.Text) Then
            MsgBox("  已经有该导购编号，请重新输入！   ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "导购管理")
            GUIDE_NO.Focus()
            Exit Sub
        End If
        If GUIDE_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入导购名称！   ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "导购管理")
            GUIDE_NAME.Focus()
            Exit Sub
        End If

        Dim hshInsert As New Hashtable
        hshInsert.Add("GUIDE_NO", GUIDE_NO.Text)
        hshInsert.Add("GUIDE_NAME", GUIDE_NAME.Text)

        mydb.Add(hshInsert)

        ' After mydb.Add, GUIDE_ID is read back by the new GUIDE_NO with single quotes doubled, so
        ' O'1 becomes 'O''1' in the condition; the hashtable then carries three fields to AddSQL.
        hshInsert.Add("GUIDE_ID", GetFeileValue("Shopping_Guide", "GUIDE_ID", "GUIDE_NO='" & GUIDE_NO.Text.Replace("'", "''") & "'"))
        AddSQL("Shopping_Guide", hshInsert, "")

        LoadVwList()
        MsgBox("    导购信息添加成功！   ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "导购管理")
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If NGUIDE_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入导购名称！   ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "导购管理")
            Exit Sub
        End If


        Dim hshUpdate As New Hashtable
        ' The quote-doubled name goes into one hashtable, which both mydb.Update and UpdateSQL
        ' receive.
        hshUpdate.Add("GUIDE_NAME", NGUIDE_NAME.Text.Replace("'", "''"))
        mydb.Update(hshUpdate, "GUIDE_ID=" & GUIDE_ID)

        UpdateSQL("Shopping_Guide", hshUpdate, "GUIDE_ID=" & GUIDE_ID, "", False)

        LoadVwList()
        MsgBox("    导购信息修改成功！   ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "导购管理")
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        ' A non-empty result means DEAL_HISTORY holds a row for this guide, so deletion is refused
        ' before any confirmation is asked.
        If GetFeileValue("DEAL_HISTORY", "SHOPPING_GUIDE_ID", "SHOPPING_GUIDE_ID=" & GUIDE_ID) <> "" Then

            MsgBox("    该导购已有业绩，不能删除！   ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "导购管理")
            Exit Sub

        End If

        If MsgBox("    您确定要删除该导购！   ", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "导购管理") = MsgBoxResult.Ok Then

            ' Both deletes use the same condition, for example "GUIDE_ID=7" when GUIDE_ID is 7.
            mydb.Delete("GUIDE_ID=" & GUIDE_ID)

            DeleteSQL("Shopping_Guide", "GUIDE_ID=" & GUIDE_ID, "")

            LoadVwList()
            MsgBox("    导购删除成功！   ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "导购管理")
        End If

    End Sub

End Class
