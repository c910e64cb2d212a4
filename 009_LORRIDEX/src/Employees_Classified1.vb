' Maintains a list of employee classifications with add, rename and delete actions, and handles
' the window's fade-in, fade-out and drag-to-move behaviour. Every change goes to both the mydb
' object and the matching AddSQL, UpdateSQL or DeleteSQL call, and then LoadVwList rebuilds the
' ListView. Each ListView item keeps its DataRow in Tag. Selecting an item copies its Staff_ID and
' name into the edit boxes, and the rename and delete handlers both need that StaffID to be set
' first.
Imports CallaFen.CallaFen
Public Class Employees_Classified1
    Dim mydb As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "Employees_Classified")

    Public Sub New()
        InitializeComponent()
        ' MouseDown is attached here rather than with a Handles clause, so this line is what
        ' starts a drag.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If GUIDE_NO.Text.Trim.Length = 0 Then
            MsgBox("    请输入导购编号！   ", MsgBoxStyle.Information, "导购管理")
            GUIDE_NO.Focus()
            Exit Sub
        End If
        ' The duplicate check only looks at the rows currently loaded in the ListView.
        If Find(GUIDE_NO.Text.Trim) = True Then
            MsgBox("  已经有该员工分类，请重新输入！   ", MsgBoxStyle.Information, "员工分类设置")
            Exit Sub
        End If
        Dim oEntity As Hashtable = New Hashtable()
        oEntity.Add("Classified", GUIDE_NO.Text.Trim)
        ' At this point the hashtable holds only Classified, because GUIDE_ID is added after
        ' mydb.Add.
        Me.mydb.Add(oEntity)
        ' Looks up the Staff_ID of the name just added, doubling single quotes so a name like
        ' O'Neil stays a valid literal.
        oEntity.Add("GUIDE_ID", CALNELIA.GetFeileValue("Employees_Classified", "Staff_ID", "Classified='" & GUIDE_NO.Text.Trim.Replace("'", "''") & "'"))
        AddSQL("Employees_Classified", oEntity, "")
        Me.LoadVwList()
        MsgBox("    员工职称分类添加成功！   ", MsgBoxStyle.Information, "员工职称分类")
    End Sub
    ''' <summary>
    ''' Empties the ListView and refills it from mydb.Find with every filter blank. Each item shows
    ''' Staff_ID, has the name as its second column, and carries its DataRow in Tag for the
    ''' selection handler.
    ''' </summary>
    Public Sub LoadVwList()
        Dim i As Integer
        Dim lvi As ListViewItem
        Dim dt As DataTable = New DataTable()
        dt = Me.mydb.Find("", "", "")
        Me.ListViewEx1.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            lvi = New ListViewItem()
            lvi.Text = CStr(dt.Rows(i)("Staff_ID"))
            lvi.SubItems.Add(dt.Rows(i)("Classified"))
            lvi.Tag = dt.Rows(i)
            Me.ListViewEx1.Items.Add(lvi)
        Next
        dt = Nothing
        lvi = Nothing
    End Sub
    ''' <summary>
    ''' Does a linear, case-sensitive, exact match against column 1 (the name). It returns False on
    ''' an empty list.
    ''' </summary>
    Public Function Find(ByVal FieldName As String) As Boolean
        Dim isExit As Boolean = False
        For Each item As ListViewItem In Me.ListViewEx1.Items
            If item.SubItems(1).Text = FieldName Then
                isExit = True
                Exit For
            End If
        Next
        Return isExit
    End Function

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If NGUIDE_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入员工职称分类名称！   ", MsgBoxStyle.Information, "员工职称分类设置")
            NGUIDE_NAME.Focus()
            Exit Sub
        End If
        ' NGUIDE_NO still holds the selected row's old name, so saving an unchanged name is
        ' allowed. For example, if row "A" is selected and "A" is typed, Find is True but the
        ' names match, so the save goes through.
        If Find(Me.NGUIDE_NAME.Text) And NGUIDE_NO.Text <> NGUIDE_NAME.Text Then
            MsgBox("  已经有该员工职称分类，请重新输入！   ", MsgBoxStyle.Information, "员工职称分类设置")
            NGUIDE_NAME.Focus()
            Exit Sub
        End If
        ' Without a selection StaffID is empty, and the handler exits silently.
        If StaffID.Text.Trim.Length = 0 Then
            Exit Sub
        End If
        Dim oEntity As Hashtable = New Hashtable()
        oEntity.Add("Classified", NGUIDE_NAME.Text)
        ' Staff_ID is put into the condition without quotes, unlike the quoted lookup in
        ' ButtonX3_Click.
        mydb.Update(oEntity, "Staff_ID=" & StaffID.Text.Trim)
        UpdateSQL("Employees_Classified", oEntity, "Staff_ID=" & StaffID.Text.Trim, "", False)
        LoadVwList()
        MsgBox("    员工职称分类信息修改成功！   ", MsgBoxStyle.Information, "员工职称分类设置")
    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' ItemSelectionChanged also fires when an item is deselected, so the count guard skips
        ' that case. sender is late-bound here.
        If sender.SelectedItems.count > 0 Then
            Me.StaffID.Text = CType(sender.SelectedItems(0).tag, DataRow)("Staff_ID").ToString
            ' NGUIDE_NO keeps the original name for the comparison in ButtonX2_Click.
            Me.NGUIDE_NO.Text = CType(sender.SelectedItems(0).tag, DataRow)("Classified").ToString
            Me.SGUIDE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("Classified").ToString
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If StaffID.Text.Trim.Length = 0 Then
            Exit Sub
        End If
        ' Deletion is refused whenever SHOPPING_GUIDE returns a non-empty value for this Staff_ID.
        If GetFeileValue("SHOPPING_GUIDE", "Staff_ID", "Staff_ID='" & StaffID.Text.Trim.Replace("'", "''") & "'") <> "" Then
            MsgBox("    [员工职称分类]已经使用，不能删除！   ", MsgBoxStyle.Information, "员工职称分类设置")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该员工职称分类！   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "员工职称分类设置") = MsgBoxResult.Ok Then
            Me.mydb.Delete("Staff_ID=" & StaffID.Text.Trim)
            DeleteSQL("Employees_Classified", "Staff_ID=" & StaffID.Text.Trim, "")
            LoadVwList()
            MsgBox("    员工职称分类删除成功！   ", MsgBoxStyle.Information, "员工职称分类设置")
        End If
    End Sub

    Private Sub Employees_Classified_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms. The flags are distinct bits, so adding them gives the
        ' same result as Or.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE + AW_BLEND)
        Me.UpdateStyles()
        LoadVwList()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        ' Fades the window out over 100 ms before closing it.
        AnimateWindow(Me.Handle, 100, AW_HIDE + AW_BLEND)
        Me.Close()
    End Sub

    Private oOriginalRegion As Region = Nothing
    Private bFormDragging As Boolean = False
    ''' <summary>
    ''' Holds the mouse-down position relative to PictureBox1.
    ''' </summary>
    Private oPointClicked As Point
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim oPointMoveTo As Point
        If bFormDragging Then
            ' e is relative to PictureBox1, but it is converted using the form's own
            ' PointToScreen.
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracting the click point keeps the grab spot under the cursor. The extra caption
            ' and border height accounts for the window frame: with a caption of 23 and a border
            ' of 1, a click at (10,5) gives an offset of (-10,-29).
            oPointMoveTo.Offset(-oPointClicked.X, _
                            -(oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height))
            Me.Location = oPointMoveTo
        End If
    End Sub
    Public Declare Auto Function AnimateWindow Lib "user32" _
         (ByVal hwnd As IntPtr, ByVal dwTime As Integer, _
          ByVal dwFlags As Integer) As Boolean

    Const AW_HOR_POSITIVE As Integer = &H1
    Const AW_HOR_NEGATIVE As Integer = &H2
    Const AW_VER_POSITIVE As Integer = &H4
    Const AW_VER_NEGATIVE As Integer = &H8
    Const AW_CENTER As Integer = &H10
    Const AW_HIDE As Integer = &H10000
    Const AW_ACTIVATE As Integer = &H20000
    Const AW_SLIDE As Integer = &H40000
    Const AW_BLEND As Integer = &H80000

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 is shown while the pointer is over PictureBox4 or PictureBox5, and hidden
        ' once it leaves PictureBox5.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
