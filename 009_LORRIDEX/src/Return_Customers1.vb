Imports DevComponents.DotNetBar.Controls
Public Class Return_Customers1
    ''' <summary>
    ''' myts reads rows for the list from the view "Veiw_Customers_New", while mytb works on the
    ''' table "Customers_New" for the existence check and the local delete; both use the shared
    ''' OleConn.
    ''' </summary>
    Dim myts As New CallaFen.CallaFen(OleConn, "Veiw_Customers_New")
    Dim mytb As New CallaFen.CallaFen(OleConn, "Customers_New")
    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Set by MouseDown and cleared by MouseUp on PictureBox1, so MouseMove only moves the form
    ''' while the button is held.
    ''' </summary>
    Private bFormDragging As Boolean = False
    ''' <summary>
    ''' Mouse position at the moment of the press, in PictureBox1 coordinates; used to keep the grab
    ''' point under the cursor while dragging.
    ''' </summary>
    Private oPointClicked As Point

    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, _
            ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' Win32 AnimateWindow flags, combined with Or; this form uses blend with activate on load and
    ''' blend with hide on close.
    ''' </summary>
    Private Const AW_HOR_POSITIVE = &H1
    Private Const AW_HOR_NEGATIVE = &H2
    Private Const AW_VER_POSITIVE = &H4
    Private Const AW_VER_NEGATIVE = &H8
    Private Const AW_CENTER = &H10
    Private Const AW_HIDE = &H10000
    Private Const AW_ACTIVATE = &H20000
    Private Const AW_SLIDE = &H40000
    Private Const AW_BLEND = &H80000

    Private Sub Return_Customers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms before the rest of the setup runs.
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()

        ' An already open connection is closed and then reopened, so the Find calls that follow
        ' start on a freshly opened connection.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()

        ' The default search range runs from one month ago to today.
        DateTime_track.Value = Now().AddMonths(-1)
        DateTime_track1.Value = Now
        LabelX2.Text = "查询记录为：0 条"
        ' Enables or disables the query, export and delete buttons according to the user's
        ' permission.
        jieduanxuanxian()

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        huiyuan_text1.Focus()
        LoadVwList1()

    End Sub
    Sub LoadVwList1()
        Dim page As Integer = 1
        Dim DateT As New DataTable
        Dim i, j As Integer
        Dim itm As ListViewItem
        Dim strGender As String = ""

        ' Both bounds are inclusive by whole days: DateDiff('d', Revisiting_Time, start) <= 0
        ' keeps visits on or after the start date, and DateDiff('d', Revisiting_Time, end) >= 0
        ' keeps visits on or before the end date. For example, a visit three days after the start
        ' gives -3 and passes the first test.
        Dim strFil As String = "DateDiff('d',Revisiting_Time,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',Revisiting_Time,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"

        If huiyuan_text1.Text <> "" Then
            ' Single quotes are doubled so that text containing an apostrophe stays inside the SQL
            ' literal; the text must equal either the member number or the member name exactly.
            strFil &= " and (MEMBER_NO='" & huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & huiyuan_text1.Text.Replace("'", "''") & "')"
        End If
        DateT = myts.Find("", strFil, "")

        ' The list is cleared before refilling, so each query replaces the earlier results rather
        ' than adding to them.
        ListViewEx2.Items.Clear()
        For i = 0 To DateT.Rows.Count - 1
            itm = New ListViewItem
            itm.Text = DateT.Rows(i).Item("Customers_ID").ToString
            itm.SubItems.Add(DateT.Rows(i).Item("MEMBER_NO").ToString)
            itm.SubItems.Add(DateT.Rows(i).Item("MEMBER_NAME").ToString)
            ' SEX codes map 0 and 1 to the two gender labels, and 2 to a blank.
            If DateT.Rows(i).Item("SEX").ToString = "0" Then
                strGender = "男"
            ElseIf DateT.Rows(i).Item("SEX").ToString = "1" Then
                strGender = "女"
            ElseIf DateT.Rows(i).Item("SEX").ToString = "2" Then
                strGender = ""
            End If
            itm.SubItems.Add(strGender)
            itm.SubItems.Add(DateT.Rows(i).Item("MOBILE_NO").ToString)
            itm.SubItems.Add(DateT.Rows(i).Item("TEL").ToString)
            itm.SubItems.Add(DateT.Rows(i).Item("Theme").ToString)
            itm.SubItems.Add(DateT.Rows(i).Item("Type_Of_Task").ToString)
            itm.SubItems.Add(DateT.Rows(i).Item("Detailed").ToString)
            itm.SubItems.Add(DateT.Rows(i).Item("Return_Visit_Results").ToString)
            itm.SubItems.Add(DateT.Rows(i).Item("Status").ToString)
            itm.SubItems.Add(DateT.Rows(i).Item("Revisiting_Time").ToString)
            ' The Staff id is turned into a guide name through a lookup on Shopping_GUIDE; Val
            ' turns a blank or non-numeric value into 0.
            itm.SubItems.Add(MK.GetFeileValue("Shopping_GUIDE", "GUIDE_NAME", "GUIDE_ID=" & Val(DateT.Rows(i).Item("Staff").ToString)))
            itm.SubItems.Add(DateT.Rows(i).Item("ADDRESS").ToString)
            itm.SubItems.Add(DateT.Rows(i).Item("OPERATOR_ID").ToString)
            ' The whole DataRow is kept in Tag so the double-click handler can read Customers_ID
            ' without parsing column text.
            itm.Tag = DateT.Rows(i)
            ListViewEx2.Items.Add(itm)
        Next i
        LabelX2.Text = "查询记录为：" & DateT.Rows.Count & " 条"
        DateT = Nothing
        itm = Nothing
        huiyuan_text1.Focus()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Dim DateT As DataTable
        ' Me.Tag must be indexable by "ADMIN_ID" (late-bound); only the value "admin" may delete.
        If Me.Tag("ADMIN_ID") = "admin" Then
            If ListViewEx2.Items.Count > 0 Then
                DateT = New DataTable
                If ListViewEx2.SelectedItems.Count > 0 Then

                    ' The first column of the selected item holds Customers_ID, and that value is
                    ' used directly in the filter.
                    DateT = mytb.Find("", "Customers_ID=" & Me.ListViewEx2.SelectedItems.Item(0).SubItems.Item(0).Text, "")
                    If MsgBox("    您是否要删除该记录？   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "回访删除") = MsgBoxResult.Ok Then

                        ' The delete runs only if the row still exists in Customers_New; otherwise
                        ' the user is told it was not found.
                        If DateT.Rows.Count > 0 Then
                            mytb.Delete("Customers_ID=" & Me.ListViewEx2.SelectedItems.Item(0).SubItems.Item(0).Text)
                            ' The same id is then removed remotely through DeleteSQL, after the
                            ' local delete.
                            DeleteSQL("Customers_New", "Customers_ID=" & Me.ListViewEx2.SelectedItems.Item(0).SubItems.Item(0).Text, "") ''删除云端数据
                            Me.ListViewEx2.SelectedItems.Item(0).Remove()
                            MsgBox("     回访内容删除成功！   ", MsgBoxStyle.Information, "回访内容")
                            ' The list is reloaded after the delete so it matches the database
                            ' again.
                            LoadVwList1()
                        Else
                            MsgBox("   对不起，记录中没有该条！  ", MsgBoxStyle.Information, "删除失败")
                        End If
                    End If
                Else
                    MsgBox("   请选择您要删除的记录！ ", MsgBoxStyle.Information, "未选择")
                End If
            End If
        Else
            MsgBox("   该功能只能被<admin>用户使用！ ", MsgBoxStyle.Information, "无权限")
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export needs the "SUJUDAOCHU" permission, and an empty list is rejected before the save
        ' dialog opens.
        If gongnenquanxian("SUJUDAOCHU") Then
            If ListViewEx2.Items.Count = 0 Then
                MsgBox("   没有找到记录，无法导出数据！ ", MsgBoxStyle.Information, "无记录")
                Exit Sub
            End If
            Dim pathname As String = ""
            ' The default file name ends with the current year, month and day.
            SaveFileDialog1.FileName = "客户回访表_" & CStr(Year(Now)) & "年" & CStr(Month(Now)) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                pathname = SaveFileDialog1.FileName
                ' Exports exactly what the list currently shows, not a new query.
                HelperClass.SaveDataToExcel(ListViewEx2, pathname)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub

    '看会员的回访信息和回访单位
    Private Sub ListViewEx2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx2.DoubleClick
        Try
            ' sender is late-bound, and any exception, for example a Tag that is not a DataRow, is
            ' caught and ignored.
            If sender.SelectedItems.count > 0 Then
                Dim customerId As Integer = CInt(CType(sender.SelectedItems(0).tag, DataRow)("Customers_ID"))

                Dim cForm As New ClientModify
                ' The customer id is handed to ClientModify through ceshi before the dialog is
                ' shown modally.
                cForm.ceshi(customerId)
                cForm.ShowDialog()
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Shared by both close images; the window fades out over 100 ms and then closes.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub


    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' The move subtracts the click offset and the caption-plus-border height. For example,
            ' a press at (10,5) followed by a move event at (15,5) shifts the position 5 px to the
            ' right of the press.
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub


    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub


    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 appears while the mouse is over PictureBox4 or PictureBox5 and hides on
        ' leaving PictureBox5, giving a hover image for the close button.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

    Sub jieduanxuanxian()
        ' The "HUIFANGMINGXI" permission switches the notice label and all three action buttons
        ' together, with the label shown only when the buttons are disabled.
        If gongnenquanxian("HUIFANGMINGXI") Then

            tishi.Visible = False
            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
            ButtonX4.Enabled = True

        Else
            tishi.Visible = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = False
            ButtonX4.Enabled = False
        End If
    End Sub


End Class
