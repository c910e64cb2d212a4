' Runs the service-editing tab and the product search of a product setup form, and also handles
' closing and dragging the window. Selecting a row in ListViewEx4 copies the row into the edit
' controls and stores the original number and name in OldPRODUCT_NO and OldPRODUCT_NAME, which the
' update handler reads. Add, update and delete each write through myProductdb first, then through
' AddSQL, UpdateSQL or DeleteSQL on Product_Info, and finally reload the list with LoadServerList.
' Search builds a filter string for LoadProductList. Dragging PictureBox1 moves the form using the
' offset captured on mouse down.
Imports System.Data
Imports System.Runtime.InteropServices
Partial Public Class PruductSet1
    Inherits System.Windows.Forms.Form


    Private Sub ListViewEx4_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx4.ItemSelectionChanged
        ' The sender is late-bound, so SelectedItems is resolved at run time. When the selection
        ' becomes empty, the fields keep their last values.
        If sender.SelectedItems.count > 0 Then
            ' Each item's Tag must hold a DataRow with these columns. The ID copied here is the
            ' key that the update and delete handlers use.
            PRODUCT_INFO_ID2.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("PRODUCT_INFO_ID").ToString
            PRODUCT_GROUP_ID2.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("GROUP_NAME").ToString
            PRODUCT_NO2.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("PRODUCT_NO").ToString
            PRODUCT_NAME2.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("PRODUCT_NAME").ToString
            SALE_PRICE2.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("SALE_PRICE").ToString
            STOCK_NUM2.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("STOCK_NUM").ToString
            ' A null purchase price gives an empty string from ToString, so it is shown as 0.
            If CType(sender.SelectedItems(0).tag, DataRow).Item("Purchase_PRICE").ToString <> "" Then
                xiaoshoujiage.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("Purchase_PRICE").ToString
            Else
                xiaoshoujiage.Text = 0
            End If
            ' These values let the update handler accept a number or name that was left unchanged,
            ' even though it already exists in the data.
            OldPRODUCT_NO = PRODUCT_NO2.Text
            OldPRODUCT_NAME = PRODUCT_NAME2.Text
        End If
    End Sub
#Region "添加服务信息"
    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        If PRODUCT_NO2.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务编号！   ", MsgBoxStyle.Information, "服务管理")
            PRODUCT_NO2.Focus()
            Exit Sub
        End If

        If PRODUCT_NAME2.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务名称！   ", MsgBoxStyle.Information, "服务管理")
            PRODUCT_NAME2.Focus()
            Exit Sub
        End If

        ' The add is refused when FindFieldValue reports an existing match for the number or for
        ' the name.
        If FindFieldValue("PRODUCT_NO", PRODUCT_NO2.Text) Then
            MsgBox("  已经有该服务编号，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If

        If FindFieldValue("PRODUCT_NAME", PRODUCT_NAME2.Text) Then
            MsgBox("  已经有该服务名称，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If

        Dim oFields As Hashtable
        oFields = New Hashtable()
        ' A group must be selected, because its ID comes from the selected item's Tag.
        oFields.Add("PRODUCT_GROUP_ID", PRODUCT_GROUP_ID2.SelectedItem.tag)
        oFields.Add("PRODUCT_NO", PRODUCT_NO2.Text)
        oFields.Add("PRODUCT_NAME", PRODUCT_NAME2.Text)


        oFields.Add("SALE_PRICE", SALE_PRICE2.Value)
        oFields.Add("STOCK_NUM", STOCK_NUM2.Value)
        oFields.Add("Purchase_PRICE", xiaoshoujiage.Value)
        ' The type is set only on add. Search filters on the other type, "商品", so services do not
        ' appear in search results.
        oFields.Add("PRODUCT_Type", "服务")


        ' The row is added through myProductdb before its ID is known. The ID is then looked up by
        ' the number, which the check above keeps unique, and added to oFields so that the
        ' mirrored AddSQL row carries the same ID.
        myProductdb.Add(oFields)

        oFields.Add("PRODUCT_INFO_ID", GetFeileValue("Product_Info", "PRODUCT_INFO_ID", "PRODUCT_NO='" & PRODUCT_NO2.Text.Replace("'", "''") & "'"))
        AddSQL("Product_Info", oFields, "")


        LoadServerList()

        MsgBox("    服务信息添加成功！   ", MsgBoxStyle.Information, "服务管理")


    End Sub
    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        If PRODUCT_INFO_ID2.Text = "" Then
            MsgBox("    请选择要修改的服务！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If

        If PRODUCT_NO2.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务编号！   ", MsgBoxStyle.Information, "服务管理")
            PRODUCT_NO2.Focus()
            Exit Sub
        End If

        If PRODUCT_NAME2.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务名称！   ", MsgBoxStyle.Information, "服务管理")
            PRODUCT_NAME2.Focus()
            Exit Sub
        End If

        ' The error is raised only when the number exists and differs from the one loaded at
        ' selection. For example, if S01 was selected, keeping S01 passes, but changing it to an
        ' existing S02 fails.
        If FindFieldValue("PRODUCT_NO", PRODUCT_NO2.Text) And (OldPRODUCT_NO <> PRODUCT_NO2.Text) Then
            MsgBox("  已经有该服务编号，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If

        If FindFieldValue("PRODUCT_NAME", PRODUCT_NAME2.Text) And (OldPRODUCT_NAME <> PRODUCT_NAME2.Text) Then
            MsgBox("  已经有该服务名称，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If

        '修改
        Dim oFields As Hashtable
        oFields = New Hashtable()
        oFields.Add("PRODUCT_GROUP_ID", PRODUCT_GROUP_ID2.SelectedItem.tag)
        oFields.Add("PRODUCT_NO", PRODUCT_NO2.Text)
        oFields.Add("PRODUCT_NAME", PRODUCT_NAME2.Text)


        oFields.Add("SALE_PRICE", SALE_PRICE2.Value)
        oFields.Add("STOCK_NUM", STOCK_NUM2.Value)
        ' PRODUCT_Type is not included, so an update leaves the stored type as it is.
        oFields.Add("Purchase_PRICE", xiaoshoujiage.Value)


        ' Val turns the ID text into a number, so "12" gives "PRODUCT_INFO_ID=12". The same
        ' condition is used for both stores.
        myProductdb.Update(oFields, "PRODUCT_INFO_ID=" & Val(PRODUCT_INFO_ID2.Text))

        UpdateSQL("Product_Info", oFields, "PRODUCT_INFO_ID=" & Val(PRODUCT_INFO_ID2.Text), "", False)

        LoadServerList()

        MsgBox("    服务信息修改成功！   ", MsgBoxStyle.Information, "服务管理")
    End Sub

    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        If PRODUCT_INFO_ID2.Text = "" Then
            MsgBox("    请请选择要删除的服务！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If

        ' Nothing is deleted unless the user presses OK. Cancel leaves both stores and the list
        ' unchanged.
        If MsgBox("    您确定要删除该服务！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "服务管理") = MsgBoxResult.Ok Then
            myProductdb.Delete("PRODUCT_INFO_ID=" & Val(PRODUCT_INFO_ID2.Text))

            DeleteSQL("Product_Info", "PRODUCT_INFO_ID=" & Val(PRODUCT_INFO_ID2.Text), "")
            LoadServerList()

            MsgBox("    服务删除成功！   ", MsgBoxStyle.Information, "服务管理")
        End If

    End Sub
#End Region


    ''' <summary>
    ''' Moves focus to the first input of each tab, by index 0 to 3.
    ''' </summary>
    Private Sub TabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabControl1.SelectedTabChanged
        If sender.SelectedTabIndex = 0 Then GROUP_NAME.Focus()
        If sender.SelectedTabIndex = 1 Then PRODUCT_NO.Focus()
        If sender.SelectedTabIndex = 2 Then GROUP_NAME3.Focus()
        If sender.SelectedTabIndex = 3 Then PRODUCT_NO2.Focus()
    End Sub

    ''' <summary>
    ''' The chosen file path is handed to MtoDForm, which is shown modally.
    ''' </summary>
    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim Mtod1 As New MtoDForm
            Mtod1.FileName = OpenFileDialog1.FileName
            Mtod1.ShowDialog()

        End If
    End Sub
#Region "搜索"
    Private Sub ProductSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductSearch.Click

        Dim sql1 As String

        ' Single quotes are doubled so the typed text stays inside the SQL literals. The filter
        ' matches part of the number or name, or the exact barcode, and only rows of type "商品".
        sql1 = "(PRODUCT_NO like'%" & ProductNameOrNo.Text.Trim.Replace("'", "''") & "%' or PRODUCT_NAME like'%" & ProductNameOrNo.Text.Trim.Replace("'", "''") & "%'or Bar_Code = '" & ProductNameOrNo.Text.Trim.Replace("'", "''") & "') and PRODUCT_Type='商品'"

        ' "全部" means no group filter. Otherwise the group ID is taken from the selected item's
        ' Tag.
        If ComboBoxEx1.SelectedItem.ToString <> "全部" Then
            sql1 = sql1 & "and PRODUCT_GROUP_ID= " & ComboBoxEx1.SelectedItem.tag & ""
        End If

        LoadProductList(sql1)
    End Sub
#End Region
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Label24.Text = "提成比例："
        Label25.Visible = True
        ' Percentage mode shows whole numbers and Label25. Amount mode hides Label25 and shows one
        ' decimal place.
        Deduct_a_percentage.DisplayFormat = 0
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Label24.Text = "金额提成："
        Label25.Visible = False
        Deduct_a_percentage.DisplayFormat = "0.0"
    End Sub

    Private Sub ProductNameOrNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ProductNameOrNo.KeyDown
        If e.KeyCode = Keys.Enter Then

            Dim sql1 As String

            ' Pressing Enter runs the same filter as the search button but ignores the group combo
            ' box.
            sql1 = "(PRODUCT_NO like'%" & ProductNameOrNo.Text.Trim.Replace("'", "''") & "%' or PRODUCT_NAME like'%" & ProductNameOrNo.Text.Trim.Replace("'", "''") & "%'or Bar_Code = '" & ProductNameOrNo.Text.Trim.Replace("'", "''") & "') and PRODUCT_Type='商品'"

            LoadProductList(sql1)
        End If


    End Sub

    ''' <summary>
    ''' Clicking either picture box fades the window out over 100 ms with AnimateWindow, then closes
    ''' the form.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        'AW_HIDE Or AW_BLEND
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        If bFormDragging Then
            Dim oPointMoveTo As Point

            ' The cursor point is treated as form-client coordinates, converted to screen
            ' coordinates, and then shifted back by the click offset plus the caption and border
            ' heights. For example, a click at (10, 5) with caption 23 and border 1 shifts the
            ' point by (-10, -29).
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            oPointMoveTo.Offset(oPointClicked.X * -1, _
                (oPointClicked.Y + _
                SystemInformation.CaptionHeight + _
                SystemInformation.BorderSize.Height) * -1 _
              )
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Releasing the mouse ends the drag, so later moves no longer reposition the form.
        bFormDragging = False

    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True
        ' Stores the grab point used as the offset in MouseMove.
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' Hovering over either picture box shows PictureBox5, and leaving PictureBox5 hides it
        ' again.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
End Class
