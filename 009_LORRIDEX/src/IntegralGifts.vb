' A points-gift maintenance form that lists, searches, adds, edits and deletes rows of the
' Gifts_INFO table. Each write is sent first through mydb and then, with the same hashtable of
' column values, through MK. The list view keeps each item's source DataRow in its Tag, and
' selecting an item copies that row into the editors. GIFTS_ID1 and the two Old fields hold the
' selection, so edit and delete work only after a row has been picked and still refer to that row.
Imports CallaFen
Imports DevComponents.DotNetBar

Public Class IntegralGifts
    ''' <summary>
    ''' The whole form reads and writes one table, Gifts_INFO, through this single instance.
    ''' </summary>
    Dim mydb As CallaFen.CallaFen = New CallaFen.CallaFen(MK.OleConn, "Gifts_INFO")
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow
    
    ''' <summary>
    ''' These are captured when a row is selected so the edit handler can accept a number or name
    ''' that is unchanged.
    ''' </summary>
    Dim OldGIFTS_NO1 As String
    Dim OldGIFTS_NAME1 As String


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If GIFTS_NO1.Text.Trim.Length = 0 Then
            MsgBox("    请输入礼品编号！   ", MsgBoxStyle.Information, "礼品管理")
            GIFTS_NO1.Focus()
            Exit Sub
        End If
        If GIFTS_NAME1.Text.Trim.Length = 0 Then
            MsgBox("    请输入礼品名称！   ", MsgBoxStyle.Information, "礼品管理")
            GIFTS_NAME1.Focus()
            Exit Sub
        End If
        If Exchange_Integral1.Value = 0 Then
            MsgBox("    请输入兑换积分！   ", MsgBoxStyle.Information, "礼品管理")
            Me.Exchange_Integral1.Focus()
            Exit Sub
        End If
        ' FindFieldValue must return false for both code and name before anything is written, so
        ' neither value can repeat an existing row.
        If FindFieldValue("GIFTS_NO", GIFTS_NO1.Text) Then
            MsgBox("  已经有该礼品编号，请重新输入！   ", MsgBoxStyle.Information, "礼品管理")
            Exit Sub
        End If

        If FindFieldValue("GIFTS_NAME", GIFTS_NAME1.Text) Then
            MsgBox("  已经有该礼品名称，请重新输入！   ", MsgBoxStyle.Information, "礼品管理")
            Exit Sub
        End If
        
        Dim h As New Hashtable
        h.Add("GIFTS_NO", GIFTS_NO1.Text)
        h.Add("Bar_Code", Bar_Code1.Text)
        h.Add("GIFTS_NAME", GIFTS_NAME1.Text)
        h.Add("GIFTS_PRICE", GIFTS_PRICE1.Value)
        h.Add("Exchange_Integral", Exchange_Integral1.Value)
        h.Add("STOCK_NUM", STOCK_NUM1.Value)

        mydb.Add(h)
        ' Clearing the ID makes edit and delete refuse to act until a row is selected again.
        GIFTS_ID1.Text = ""
        LoadProductList()
        ' GIFTS_ID is not among the values given to mydb.Add, so it is looked up by the new
        ' GIFTS_NO, which the check above keeps unique, and added to h before the second write.
        h.Add("GIFTS_ID", MK.GetFeileValue("Gifts_INFO", "GIFTS_ID", "GIFTS_NO='" & Replace(GIFTS_NO1.Text, "'", "''") & "'"))
        MK.AddSQL("Gifts_INFO", h, "")
        MsgBox("    礼品信息添加成功！   ", MsgBoxStyle.Information, "礼品管理")
    End Sub

    ''' <summary>
    ''' Counts matches for an exact text comparison, doubling single quotes first so that a value
    ''' such as O'Neil becomes O''Neil inside the literal.
    ''' </summary>
    Public Function FindFieldValue(ByVal FieldName As String, ByVal Value As String) As Boolean
        Dim re As Boolean = False
        If mydb.Find("", FieldName & " ='" & Replace(Value, "'", "''") & "'", "").Rows.Count > 0 Then
            re = True
        End If
        Return re
    End Function

    Private Sub IntegralGifts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GIFTS_NO1.Focus()
        LoadProductList()
    End Sub

    Sub LoadProductList()
        LoadProductList("")
    End Sub

    ''' <summary>
    ''' An empty filter lists every row; the caller's filter is passed through unchanged.
    ''' </summary>
    Sub LoadProductList(ByVal strWhere As String)
        Dim rows As New DataTable
        rows = mydb.Find("", strWhere, "GIFTS_NO")
        ListViewEx1.Items.Clear()
        Dim xx As Integer
        Dim add As ListViewItem
        For xx = 0 To rows.Rows.Count - 1
            add = New ListViewItem
            add.Text = rows.Rows(xx).Item("GIFTS_NO").ToString
            add.SubItems.Add(rows.Rows(xx).Item("Bar_Code").ToString)
            add.SubItems.Add(rows.Rows(xx).Item("GIFTS_NAME").ToString)
            add.SubItems.Add(rows.Rows(xx).Item("GIFTS_PRICE").ToString)
            add.SubItems.Add(rows.Rows(xx).Item("Exchange_Integral").ToString)
            add.SubItems.Add(rows.Rows(xx).Item("STOCK_NUM").ToString)
            ' The row stored here is what the selection handler later reads, including GIFTS_ID,
            ' which has no visible column.
            add.Tag = rows.Rows(xx)
            ListViewEx1.Items.Add(add)
        Next
        rows = Nothing
        add = Nothing
    End Sub

    Private Sub ProductSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductSearch.Click
        Dim sql As String
        ' The trimmed text is matched anywhere in either column; for ab'c the filter becomes
        ' GIFTS_NO like'%ab''c%' or GIFTS_NAME like'%ab''c%'.
        sql = "GIFTS_NO like'%" & Replace(GIFTS_N2.Text.Trim, "'", "''") & "%' or GIFTS_NAME like'%" & Replace(GIFTS_N2.Text.Trim, "'", "''") & "%'"
        LoadProductList(sql)
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If GIFTS_ID1.Text.Trim.Length = 0 Then
            MsgBox("    请选择要修改的礼品！   ", MsgBoxStyle.Information, "礼品管理")
            Exit Sub
        End If
        If GIFTS_NO1.Text.Trim.Length = 0 Then
            MsgBox("    请输入礼品编号！   ", MsgBoxStyle.Information, "礼品管理")
            GIFTS_NO1.Focus()
            Exit Sub
        End If
        If GIFTS_NAME1.Text.Trim.Length = 0 Then
            MsgBox("    请输入礼品名称！   ", MsgBoxStyle.Information, "礼品管理")
            GIFTS_NAME1.Focus()
            Exit Sub
        End If
        If Exchange_Integral1.Value = 0 Then
            MsgBox("    请输入兑换积分！   ", MsgBoxStyle.Information, "礼品管理")
            Me.Exchange_Integral1.Focus()
            Exit Sub
        End If

        ' A match is an error only if the code was changed: keeping G01 on the G01 row passes, but
        ' renaming it to a G02 held by another row is refused.
        If FindFieldValue("GIFTS_NO", GIFTS_NO1.Text) And OldGIFTS_NO1 <> GIFTS_NO1.Text Then
            MsgBox("  已经有该礼品编号，请重新输入！   ", MsgBoxStyle.Information, "礼品管理")
            Exit Sub
        End If

        If FindFieldValue("GIFTS_NAME", GIFTS_NAME1.Text) And OldGIFTS_NAME1 <> GIFTS_NAME1.Text Then
            MsgBox("  已经有该礼品名称，请重新输入！   ", MsgBoxStyle.Information, "礼品管理")
            Exit Sub
        End If

        Dim h As New Hashtable
        h.Add("GIFTS_NO", GIFTS_NO1.Text)
        h.Add("Bar_Code", Bar_Code1.Text)
        h.Add("GIFTS_NAME", GIFTS_NAME1.Text)
        h.Add("GIFTS_PRICE", GIFTS_PRICE1.Value)
        h.Add("Exchange_Integral", Exchange_Integral1.Value)
        h.Add("STOCK_NUM", STOCK_NUM1.Value)
        ' The selected row is targeted by the ID taken from the list, not by the code, so the code
        ' itself may be edited.
        mydb.Update(h, "GIFTS_ID =" & GIFTS_ID1.Text)
        MK.UpdateSQL("Gifts_INFO", h, "GIFTS_ID=" & GIFTS_ID1.Text, "", False)
        LoadProductList()
        MsgBox("    礼品信息修改成功！   ", MsgBoxStyle.Information, "礼品管理")
    End Sub

    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged
        ' Deselecting an item also raises this event, so the count check skips the moment when
        ' nothing is selected.
        If sender.SelectedItems.count > 0 Then
            GIFTS_ID1.Text = CType(sender.SelectedItems(0).tag, DataRow)("GIFTS_ID").ToString
            GIFTS_NO1.Text = CType(sender.SelectedItems(0).tag, DataRow)("GIFTS_NO").ToString
            Bar_Code1.Text = CType(sender.SelectedItems(0).tag, DataRow)("Bar_Code").ToString
            GIFTS_NAME1.Text = CType(sender.SelectedItems(0).tag, DataRow)("GIFTS_NAME").ToString
            GIFTS_PRICE1.Text = CType(sender.SelectedItems(0).tag, DataRow)("GIFTS_PRICE").ToString
            Exchange_Integral1.Text = CType(sender.SelectedItems(0).tag, DataRow)("Exchange_Integral").ToString
            STOCK_NUM1.Text = CType(sender.SelectedItems(0).tag, DataRow)("STOCK_NUM").ToString
            ' Saved after the fields are filled, so they match the row as it was loaded.
            OldGIFTS_NO1 = GIFTS_NO1.Text
            OldGIFTS_NAME1 = GIFTS_NAME1.Text
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If GIFTS_ID1.Text.Trim = "" Then
            MsgBox("    请请选择要删除的产品！   ", MsgBoxStyle.Information, "礼品管理")
            Exit Sub
        End If
        ' Only OK continues; Cancel or closing the dialog leaves the row in place.
        If MsgBox("    您确定要删除该商品！   ", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "礼品管理") = MsgBoxResult.Ok Then
            ' The row is removed by the hidden GIFTS_ID checked above, not by the code.
            mydb.Delete("GIFTS_ID=" & GIFTS_ID1.Text)
            MK.DeleteSQL("Gifts_INFO", "GIFTS_ID=" & GIFTS_ID1.Text, "")
            ' The list is reloaded after both deletes, so the removed item drops out of view.
            LoadProductList()
            MsgBox("    商品删除成功！   ", MsgBoxStyle.Information, "商品管理")
        End If
    End Sub


End Class
