' Shows the rows of the "Member_Grade" table in a list with their name and discount percent, and
' lets the user add, edit and delete those grades. Selecting a list item copies its values into
' several text boxes and stores its MEMBER_GRADE_ID in a field, and the edit and delete buttons
' use that field. Each button first checks its input against the loaded list. It then calls mydb
' and one of the AddSQL, UpdateSQL or DeleteSQL helpers, and reloads the list. Load opens the
' shared OleConn, and Disposed closes it. PictureBox1 serves as a drag handle for moving the
' window.
Imports CallaFen.CallaFen
Public Class MemberTypeSet1
    ''' <summary>
    ''' This is created with the form, before Load has opened OleConn.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "Member_Grade")
    ''' <summary>
    ''' This holds 0 until an item is selected, so editing or deleting with no selection uses the
    ''' condition "MEMBER_GRADE_ID=0".
    ''' </summary>
    Dim MEMBER_GRADE_ID As Integer
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000

    Private oOriginalRegion As Region = Nothing
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point

    Public Sub New()
        InitializeComponent()
        ' MouseDown has no Handles clause, so this line is the only thing that starts a drag.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    ''' <summary>
    ''' OleConn is not declared in this class, so closing it here closes the same connection Load
    ''' opened.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flags combine to &HA0000, which fades the window in over 200 ms.
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()

        ' The connection is opened only from the Closed state, and any other state is left as it
        ' is.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        LoadVwList()
    End Sub

    Public Sub LoadVwList()
        Dim mydts As New DataTable
        Dim vwSectionItem As ListViewItem
        Dim Index As Integer
        ' The returned rows must have GRADE_NAME, DISCOUNT_PERCENT and MEMBER_GRADE_ID columns,
        ' because the selection handler reads all three from the DataRow kept in Tag.
        mydts = mydb.find("", "", "")
        ListViewEx1.Items.Clear()
        For Index = 0 To mydts.Rows.Count - 1
            vwSectionItem = New ListViewItem
            vwSectionItem.Text = mydts.Rows(Index).Item("GRADE_NAME")
            vwSectionItem.SubItems.Add(mydts.Rows(Index).Item("DISCOUNT_PERCENT"))
            vwSectionItem.Tag = mydts.Rows(Index)
            ListViewEx1.Items.Add(vwSectionItem)
        Next
        mydts = Nothing
        vwSectionItem = Nothing
    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' This event also fires when an item is deselected, and this guard then leaves the text
        ' boxes with their old values.
        If sender.SelectedItems.count > 0 Then
            ' The ID is turned into a string and then converted implicitly to Integer.
            MEMBER_GRADE_ID = CType(sender.SelectedItems(0).tag, DataRow)("MEMBER_GRADE_ID").ToString
            GRADE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GRADE_NAME").ToString
            DISCOUNT_PERCENT.Text = CType(sender.SelectedItems(0).tag, DataRow)("DISCOUNT_PERCENT").ToString
            ' The same name goes to three boxes: NGRADE_NAME is the editable new name, RGRADE_NAME
            ' keeps the original name for the edit checks, and SGRADE_NAME is read by the delete
            ' check.
            NGRADE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GRADE_NAME").ToString
            RGRADE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GRADE_NAME").ToString
            NDISCOUNT_PERCENT.Text = CType(sender.SelectedItems(0).tag, DataRow)("DISCOUNT_PERCENT").ToString
            SGRADE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GRADE_NAME").ToString
        End If
    End Sub

    ''' <summary>
    ''' Compares exactly and case-sensitively, without trimming, against the list as last loaded, so
    ''' "Gold " does not match "Gold". It returns False when the list is empty.
    ''' </summary>
    Public Function Find(ByVal FieldName As String) As Boolean
        Dim vwItem As ListViewItem
        Dim found As Boolean = False
        For Each vwItem In ListViewEx1.Items
            If vwItem.Text = FieldName Then
                found = True
                Exit For
            End If
        Next
        Return (found)
    End Function

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If GRADE_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入会员分类名称！   ", MsgBoxStyle.Information, "会员分类设置")
            GRADE_NAME.Focus()
            Exit Sub
        End If
        If Find(GRADE_NAME.Text) Then
            MsgBox("  已经有该会员分类，请重新输入！   ", MsgBoxStyle.Information, "会员分类设置")
            Exit Sub
        End If
        Dim pairs As New Hashtable
        pairs.Add("GRADE_NAME", GRADE_NAME.Text)
        pairs.Add("DISCOUNT_PERCENT", DISCOUNT_PERCENT.Text)
        ' Adding the row comes before the ID lookup, so the lookup reads a row that already
        ' exists. The duplicate check above keeps the name unique among listed grades, so the name
        ' identifies a single row, and quotes are doubled for the filter, so O'Neil becomes
        ' O''Neil.
        mydb.Add(pairs)
        pairs.Add("MEMBER_GRADE_ID", GetFeileValue("Member_Grade", "MEMBER_GRADE_ID", "GRADE_NAME='" & GRADE_NAME.Text.Replace("'", "''") & "'"))
        AddSQL("Member_Grade", pairs, "")
        LoadVwList()
        MsgBox("    会员分类信息添加成功！   ", MsgBoxStyle.Information, "会员分类设置")
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Renaming the grade 普通会员 is refused, but if the name is kept, its discount can still be
        ' changed.
        If RGRADE_NAME.Text = "普通会员" And NGRADE_NAME.Text <> "普通会员" Then
            MsgBox("    [普通会员]不能修改！   ", MsgBoxStyle.Information, "会员分类设置")
            Exit Sub
        End If
        If NGRADE_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入会员分类名称！   ", MsgBoxStyle.Information, "会员分类设置")
            NGRADE_NAME.Focus()
            Exit Sub
        End If
        ' A match is allowed when the name is unchanged, since Find would otherwise reject the
        ' item's own name.
        If Find(NGRADE_NAME.Text) And RGRADE_NAME.Text <> NGRADE_NAME.Text Then
            MsgBox("  已经有该会员分类，请重新输入！   ", MsgBoxStyle.Information, "会员分类设置")
            Exit Sub
        End If
        Dim pairs As New Hashtable
        pairs.Add("GRADE_NAME", NGRADE_NAME.Text)
        pairs.Add("DISCOUNT_PERCENT", NDISCOUNT_PERCENT.Text)
        mydb.Update(pairs, "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID)
        UpdateSQL("Member_Grade", pairs, "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID, "", False)
        LoadVwList()
        MsgBox("    会员分类信息修改成功！   ", MsgBoxStyle.Information, "会员分类设置")
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' A non-empty result means at least one MEMBER row uses this grade, so deletion is refused
        ' before the confirmation prompt appears.
        If GetFeileValue("MEMBER", "MEMBER_GRADE_ID", "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID) <> "" Then
            MsgBox("    [会员分类]已经使用，不能删除！   ", MsgBoxStyle.Information, "会员分类设置")
            Exit Sub
        End If
        If SGRADE_NAME.Text = "普通会员" Then
            MsgBox("    [会员分类]不能删除！   ", MsgBoxStyle.Information, "会员分类设置")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该会员分类！   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "会员分类设置") = MsgBoxResult.Ok Then
            mydb.Delete("MEMBER_GRADE_ID=" & MEMBER_GRADE_ID)
            DeleteSQL("Member_Grade", "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID, "")
            ' MEMBER_GRADE_ID keeps the deleted ID until another item is selected.
            LoadVwList()
            MsgBox("    会员分类删除成功！   ", MsgBoxStyle.Information, "会员分类设置")
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' The flags give &H90000, which fades the window out over 100 ms before it closes.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim pntScreen As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' The window is moved by the press point plus the caption and border heights, which
            ' keeps the grab offset. For example, with a press at (10,5), a caption of 23 and a
            ' border of 1, the location becomes the screen point minus (10,29).
            pntScreen.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = pntScreen
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Releasing the mouse ends the drag that MouseDown began.
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' PictureBox5 appears while the mouse is over it or over PictureBox4, and hides when the mouse
    ''' leaves it, which gives a hover effect on the close control.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
End Class
