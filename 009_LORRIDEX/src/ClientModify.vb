' Shows one customer return-visit record for editing and writes the changes back. ceshi must run
' first: it keeps the record ID in CustomersID and fills the controls from that row. The save
' button gathers the control values into a column-to-value table and updates the row with that ID.
Imports CallaFen
Public Class ClientModify
    Dim myts As New CallaFen.CallaFen(CALNELIA.OleConn, "Customers_New") '定义数据库变量
    Dim CustomersID As Integer '定义客户资料的ID号
    Public Sub ceshi(ByVal csID As Integer)
        Dim dt As New DataTable
        CustomersID = csID
        ' Every field below reads Rows(0), so an ID with no matching row throws here.
        dt = myts.Find("", "Customers_ID=" & csID, "")
        Me.huifang.Text = dt.Rows(0).Item("Theme").ToString
        Me.COMMENT.Text = dt.Rows(0).Item("Detailed").ToString
        Me.jieguo.Text = dt.Rows(0).Item("Return_Visit_Results").ToString
        Me.LabelX2.Text = dt.Rows(0).Item("Member_NAME").ToString
        Me.renwu.Text = dt.Rows(0).Item("Type_Of_Task").ToString
        ' The staff list is loaded first, so the name set on the next line can match an item.
        CALNELIA.Load_Shopping_GUIDE(Me.renyuan) '载入员工的列表
        ' Staff holds a guide ID; Val turns it to a number (non-numeric text gives 0), which is
        ' looked up to get the guide's name.
        Me.renyuan.Text = CALNELIA.GetFeileValue("Shopping_GUIDE", "GUIDE_NAME", "GUIDE_ID=" & Val(dt.Rows(0).Item("Staff").ToString))
        Me.HUIFANG_DATE.Value = dt.Rows(0).Item("Revisiting_Time")
        Me.TextBoxX4.Text = dt.Rows(0).Item("OPERATOR_ID").ToString
        Me.zhuangtai.Text = dt.Rows(0).Item("Status").ToString

        dt = Nothing
        Me.huifang.Focus()

    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.huifang.Text = ""
        Me.COMMENT.Text = ""
        Me.jieguo.Text = ""
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim visitFields As New Collections.Hashtable
        ' A blank or whitespace-only theme is saved as the placeholder "<空>", not as empty text.
        If Me.huifang.Text.Trim = "" Then
            visitFields.Add("Theme", "<空>")
        Else
            visitFields.Add("Theme", Me.huifang.Text)
        End If

        visitFields.Add("Type_Of_Task", Me.renwu.SelectedItem.ToString)
        visitFields.Add("Staff", Me.renyuan.SelectedItem.tag("GUIDE_ID"))

        visitFields.Add("Revisiting_Time", Me.HUIFANG_DATE.Value.ToString)

        visitFields.Add("Detailed", Me.COMMENT.Text)
        visitFields.Add("Return_Visit_Results", Me.jieguo.Text)

        visitFields.Add("Status", Me.zhuangtai.SelectedItem.ToString)
        visitFields.Add("OPERATOR_ID", Me.TextBoxX4.Text)
        ' The same field table and ID filter go through myts.Update and then CALNELIA.UpdateSQL.
        myts.Update(visitFields, "Customers_ID=" & CustomersID)
        CALNELIA.UpdateSQL("Customers_New", visitFields, "Customers_ID=" & CustomersID, "", False)
        MsgBox("    客户回访修改成功！   ", MsgBoxStyle.Information, "修改成功")


    End Sub
   
End Class
