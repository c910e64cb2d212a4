Imports CallaFen.CallaFen
Public Class CaoZuoYuanSet2
    ''' <summary>
    ''' mydb is bound to the shared OleConn and the "sys_admin" table, and every list load, update,
    ''' add and delete in this form goes through it; the form opens the connection on Load and
    ''' closes it on Disposed.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "sys_admin")
    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' bFormDragging is set by a mouse press on PictureBox1 and cleared on release; only while it
    ''' is True do mouse moves over PictureBox1 reposition the form.
    ''' </summary>
    Dim bFormDragging As Boolean = False
    ''' <summary>
    ''' oPointClicked is where the press happened, in PictureBox1 coordinates; it is subtracted
    ''' during the drag so the grabbed spot stays under the cursor.
    ''' </summary>
    Dim oPointClicked As Point


    Public Declare Auto Function AnimateWindow Lib "user32" _
      (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    ''' <summary>
    ''' These are flag bits for AnimateWindow's dwFlags and are combined with Or; this form uses
    ''' AW_BLEND with AW_ACTIVATE to show and AW_BLEND with AW_HIDE to close.
    ''' </summary>
    Const AW_HOR_POSITIVE = &H1
    Const AW_HOR_NEGATIVE = &H2
    Const AW_VER_POSITIVE = &H4
    Const AW_VER_NEGATIVE = &H8
    Const AW_CENTER = &H10
    Const AW_HIDE = &H10000
    Const AW_ACTIVATE = &H20000
    Const AW_SLIDE = &H40000
    Const AW_BLEND = &H80000

    ''' <summary>
    ''' Closes the shared OleConn when the form is disposed; Load reopens it only if it is Closed,
    ''' so the form can be opened again later.
    ''' </summary>
    Private Sub CaoZuoYuanSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    ''' <summary>
    ''' The connection must be open before LoadOpList queries it, and quanxian runs last so it
    ''' applies to the checkboxes and buttons that are already set up.
    ''' </summary>
    Private Sub CaoZuoYuanSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        UpdateStyles()
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        Call LoadOpList()
        quanxian()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch: each item shows column 0 of its row, and Tag keeps the whole
    ''' DataRow so the selection handler can read ADMIN_ID, ADMIN_PASSWORD and ADMIN_RIGHT without
    ''' querying again; add, save and delete each call this afterwards.
    ''' </summary>
    Public Sub LoadOpList()
        Dim dt As New DataTable
        Dim i As Integer
        Dim Lvitem As ListViewItem


        dt = mydb.Find("", "", "")

        ListViewEx1.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            Lvitem = New ListViewItem
            Lvitem.Text = dt.Rows(i).Item(0)
            Lvitem.Tag = dt.Rows(i)
            ListViewEx1.Items.Add(Lvitem)
        Next
        dt = Nothing : Lvitem = Nothing
    End Sub

    ''' <summary>
    ''' The ID goes into both ADMIN_ID, which the user can edit, and ADMIN_ID1, which keeps the
    ''' selected ID for the save and delete conditions; the password fills both boxes so an
    ''' unchanged record passes the match check, and the count guard skips the deselect event.
    ''' </summary>
    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        If sender.SelectedItems.count > 0 Then
            ADMIN_ID.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("ADMIN_ID").ToString
            ADMIN_ID1.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("ADMIN_ID").ToString
            ADMIN_PASSWORD.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("ADMIN_PASSWORD").ToString
            RADMIN_PASSWORD.Text = CType(sender.SelectedItems(0).tag, DataRow).Item("ADMIN_PASSWORD").ToString

            SetRuleValue(CType(sender.SelectedItems(0).tag, DataRow).Item("ADMIN_RIGHT").ToString)
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Call SetRule(True)
    End Sub
    ''' <summary>
    ''' RuleItems has the form ";NAME;NAME;", and each CheckBoxX in PanelEx2 is ticked only if ";its
    ''' name;" appears in it; with ";A;AB;", a box named "B" is left unticked while "AB" is ticked,
    ''' and InStr's 0 for "not found" counts as False.
    ''' </summary>
    Public Sub SetRuleValue(ByVal RuleItems As String)
        Dim oCtrl
        For Each oCtrl In PanelEx2.Controls
            If oCtrl.GetType.Name = "CheckBoxX" Then
                If InStr(RuleItems, ";" & oCtrl.name.tostring & ";") Then
                    oCtrl.checked = True
                Else
                    oCtrl.checked = False
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sets every CheckBoxX in PanelEx2 to the same state; ButtonX4 ticks all and ButtonX5 clears
    ''' all, and nothing is stored until ButtonX2 saves.
    ''' </summary>
    Public Sub SetRule(ByVal value As Boolean)
        Dim oCtrl
        For Each oCtrl In PanelEx2.Controls
            If oCtrl.GetType.Name = "CheckBoxX" Then
                oCtrl.checked = value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the format that SetRuleValue reads, starting from ";" so every name has delimiters on
    ''' both sides: ticked boxes A and C give ";A;C;", and no ticked boxes give ";".
    ''' </summary>
    Public Function GetRuleItems() As String
        Dim RuleItems As String = ";"
        Dim oCtrl
        For Each oCtrl In PanelEx2.Controls
            If oCtrl.GetType.Name = "CheckBoxX" Then
                If oCtrl.checked = True Then
                    RuleItems = RuleItems & oCtrl.name.tostring & ";"
                End If
            End If
        Next
        Return RuleItems
    End Function
    ''' <summary>
    ''' Searches only the items now in the list, so it reflects the data as of the last LoadOpList
    ''' call.
    ''' </summary>
    Public Function FindOp(ByVal OpID As String) As Boolean
        FindOp = False
        For Each Lv As ListViewItem In ListViewEx1.Items
            If Lv.Text = OpID Then
                FindOp = True : Exit Function
            End If
        Next
    End Function

    ''' <summary>
    ''' The "admin" check looks at the trimmed ADMIN_ID box and stops only the clearing of all
    ''' boxes.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        If ADMIN_ID.Text.Trim = "admin" Then
            MsgBox("   [admin]是系统默认 操作员，不能取消权限！   ", vbInformation, "操作员权限")
            Exit Sub
        End If
        Call SetRule(False)
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Both passwords must match, and the ID may not change; if ADMIN_ID was edited, it is put
        ' back from ADMIN_ID1 and nothing is saved.
        If ADMIN_PASSWORD.Text <> RADMIN_PASSWORD.Text Then
            MsgBox("    密码不一致！   ", vbInformation, "操作员管理")
            Exit Sub
        End If
        If ADMIN_ID.Text <> ADMIN_ID1.Text Then
            MsgBox("    操作员ID不能修改！   ", vbInformation, "操作员管理")
            ADMIN_ID.Text = ADMIN_ID1.Text
            Exit Sub
        End If
        Dim ht As New Hashtable
        ht.Add("ADMIN_PASSWORD", ADMIN_PASSWORD.Text)

        ht.Add("ADMIN_RIGHT", GetRuleItems)

        ' The row is chosen by ADMIN_ID1 with quotes doubled, so the ID O'Neil becomes 'O''Neil';
        ' the same hashtable and condition go to both mydb.Update and UpdateSQL, and the reload
        ' refreshes the Tags.
        mydb.Update(ht, "ADMIN_ID='" & Replace(ADMIN_ID1.Text, "'", "''") & "'")
        UpdateSQL("sys_admin", ht, "ADMIN_ID='" & Replace(ADMIN_ID1.Text, "'", "''") & "'", "", False)
        Call LoadOpList()
        MsgBox("    操作员信息修改成功！   ", vbInformation, "操作员管理")
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Checks run in this order: a non-blank ID, an ID not already in the list, then matching
        ' passwords; the hashtable keys are the column names.
        If ADMIN_ID.Text.Trim = "" Then
            MsgBox("    操作员ID不能为空！   ", vbInformation, "操作员管理")
            ADMIN_ID.Focus()
            Exit Sub
        End If
        If FindOp(ADMIN_ID.Text) = True Then
            MsgBox("  已经有该操作员ID！   ", vbInformation, "操作员管理")
            Exit Sub
        End If


        If ADMIN_PASSWORD.Text <> RADMIN_PASSWORD.Text Then
            MsgBox("    密码不一致！   ", vbInformation, "操作员管理")
            Exit Sub
        End If

        Dim ht As New Hashtable
        ht.Add("ADMIN_ID", ADMIN_ID.Text)
        ht.Add("ADMIN_PASSWORD", ADMIN_PASSWORD.Text)

        ht.Add("ADMIN_RIGHT", GetRuleItems)

        ' The same hashtable goes to both mydb.Add and AddSQL, and the reload lets FindOp see the
        ' new ID.
        mydb.Add(ht)
        AddSQL("sys_admin", ht, "")
        Call LoadOpList
        MsgBox("    操作员添加成功！   ", vbInformation, "操作员管理")
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' The delete uses ADMIN_ID1, the selected record's ID, and not the editable box; "admin"
        ' is refused before the confirmation, and the delete runs only on OK.
        If ADMIN_ID1.Text.Trim = "admin" Then
            MsgBox("   [admin]是系统默认 操作员，不能删除！   ", vbInformation, "操作员管理")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该操作员ID！   ", vbInformation + vbOKCancel, "操作员管理") = vbOK Then
            mydb.Delete("ADMIN_ID='" & Replace(ADMIN_ID1.Text, "'", "''") & "'")
            DeleteSQL("sys_admin", "ADMIN_ID='" & Replace(ADMIN_ID1.Text, "'", "''") & "'", "")
            Call LoadOpList()
            MsgBox("    操作员删除成功！   ", vbInformation, "操作员管理")
        End If
    End Sub

    ''' <summary>
    ''' Shared by both close pictures: fades the window out over 100 ms, then closes it.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging = True Then
            ' The offset also subtracts the caption and border heights: a click at (10,5) with a
            ' caption of 23 and a border of 1 puts the form at the screen point minus (10,29).
            Dim oScreenPoint As Point = PointToScreen(New Point(e.X, e.Y))
            oScreenPoint.Offset(oPointClicked.X * -1, ((oPointClicked.Y + _
              SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1))
            Location = oScreenPoint
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub


    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    ''' <summary>
    ''' PictureBox5 appears while the mouse moves over PictureBox4 or PictureBox5 and hides when the
    ''' mouse leaves PictureBox5.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub
    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub
    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
    ''' <summary>
    ''' Everything depends on gongnenquanxian("CAOZHOUYUAN"): if it is False, every CheckBoxX is
    ''' disabled, ButtonX1, ButtonX4 and ButtonX5 are disabled and tishi is shown; ButtonX2 and
    ''' ButtonX3 are not changed here.
    ''' </summary>
    Public Sub quanxian()
        Dim oCtrl
        For Each oCtrl In PanelEx2.Controls
            If oCtrl.GetType.Name = "CheckBoxX" Then
                If gongnenquanxian("CAOZHOUYUAN") = True Then  '修改操作员权限
                    oCtrl.enabled = True  '可用
                Else
                    oCtrl.enabled = False  '不可用
                End If
            End If
        Next
        If gongnenquanxian("CAOZHOUYUAN") = True Then
            ButtonX1.Enabled = True
            tishi.Visible = False
            ButtonX4.Enabled = True
            ButtonX5.Enabled = True
        Else
            ButtonX1.Enabled = False
            tishi.Visible = True
            ButtonX4.Enabled = False
            ButtonX5.Enabled = False
        End If
    End Sub
End Class
