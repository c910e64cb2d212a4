Public Class fuwuticheng
    ''' <summary>
    ''' Data access bound to the SHOPPING_GUIDE table; LoadVwList queries it by the guide ID of the
    ''' selected combo item.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "SHOPPING_GUIDE")
    Private dt As New DataTable
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If DataGridViewX1.SelectedRows.Count > 0 Then
            ' Removes only the first selected row, even when several rows are selected.
            DataGridViewX1.Rows.Remove(DataGridViewX1.SelectedRows(0))
        Else
            MsgBox("    没有要删除的项！   ", MsgBoxStyle.Information, "删除提醒")
            Exit Sub
        End If
    End Sub

    Private Sub fuwuticheng_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills SHOPPING_GUIDE_ID, whose selected item's tag must hold "GUIDE_ID" before
        ' LoadVwList runs.
        CALNELIA.Load_Shopping_GUIDE(SHOPPING_GUIDE_ID)
    End Sub

    Sub LoadVwList()
        Dim VwRow As Integer = DataGridViewX1.Rows.Count
        dt = mydb.Find("", "GUIDE_ID =" & SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"), "")
        ' The grid row is added before the lookup is checked, so the later branches remove it when
        ' nothing usable comes back.
        DataGridViewX1.Rows.Add()
        Dim dv As DataGridViewRow = DataGridViewX1.Rows(VwRow)
        ' Every matching record writes into the same row, so with two matches the row keeps the
        ' second record's name and number.
        For VwRow = 0 To dt.Rows.Count - 1
            If SHOPPING_GUIDE_ID.Items.Count > 0 Then
                If dt.Rows(VwRow)("GUIDE_NAME").ToString <> "" Then
                    dv.Cells(0).Value = SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID").ToString
                    dv.Cells(1).Value = dt.Rows(VwRow)("GUIDE_NAME").ToString
                    dv.Cells(2).Value = dt.Rows(VwRow)("GUIDE_NO").ToString
                Else
                    MsgBox("   没有选择员工，请确认是否员工！  ", MsgBoxStyle.Information, "错误！")
                    ' The row is removed only on the first record; on later ones the already
                    ' filled row stays.
                    If VwRow = 0 Then DataGridViewX1.Rows.Remove(dv)
                    Exit Sub
                End If
                dv.Cells(3).Value = IntegerInput1.Value
                dv.Cells(4).Value = beizhu1.Text
            End If
        Next
        ' Drops the placeholder row when no record matched or the combo is empty.
        If dt.Rows.Count = 0 OrElse SHOPPING_GUIDE_ID.Items.Count = 0 Then DataGridViewX1.Rows.Remove(dv)
        dt = Nothing
        dv = Nothing
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        LoadVwList()
    End Sub

End Class
