''' <summary>
''' Records wage entries for employees. Choosing an employee in the yuangongxuanze dialog raises
''' SelectServer, which fills the employee fields. The add and modify buttons gather the input
''' controls into a Hashtable that goes to both mydb and MK, and delete passes mydb a WAGE__ID
''' condition. After each change the list view is cleared and refilled through loadlv, and each
''' item's Tag holds its source DataRow. Selecting an item copies that row back into the inputs and
''' sets currID, which modify and delete use in their WAGE__ID= condition, so both buttons stay
''' disabled until a row is selected. jieduanxuanxian enables or disables the pick and add buttons
''' from gongnenquanxian("GONGZIDENGJI"), and dragging PictureBox1 moves the form.
''' </summary>
Public Class REGISTRATION1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Bound to the shared OleConn and the WAGE_REGISTRATION table, and every list query and write
    ''' on this form goes through it.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "WAGE_REGISTRATION")
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow
    ''' <summary>
    ''' Declared WithEvents so sy_SelectServer can handle its SelectServer event, and one instance
    ''' is reused for every ShowDialog call.
    ''' </summary>
    Private WithEvents myform As New yuangongxuanze
    ''' <summary>
    ''' Stays empty until caozuoyuan is called, and is written to OPERATOR on both add and modify.
    ''' </summary>
    Dim caozuoyuan1 As String = ""
    ''' <summary>
    ''' Set only when a list row is selected, so it keeps the default 0 until the first selection.
    ''' </summary>
    Dim currID As Integer

    Public Sub New()
        InitializeComponent()
        ' MouseDown is attached here instead of through Handles, and it starts the drag that
        ' PictureBox1_MouseMove and MouseUp continue and end.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub ButtonItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        myform.ShowDialog()
    End Sub
    Private Sub sy_SelectServer(ByVal Product As DataRow) Handles myform.SelectServer
        bianhao.Text = Product("GUIDE_NO").ToString
        xingming.Text = Product("GUIDE_NAME").ToString
        zhiwu.Text = Product("DUTIES_FIELD").ToString
        ' A DBNull wage turns into "" through ToString, so the field shows 0 rather than staying
        ' blank.
        If Product("STAFF_WAGE").ToString = "" Then
            gongzi1.Text = 0
        Else
            gongzi1.Text = Product("STAFF_WAGE").ToString
        End If
    End Sub
    ''' <summary>
    ''' Drag state shared by the PictureBox1 mouse handlers, where oPointClicked is the cursor
    ''' offset inside the picture box at MouseDown.
    ''' </summary>
    Dim oOriginalRegion As Region = Nothing
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point

    ''' <summary>
    ''' AnimateWindow flags are combined with Or, so the load fade uses AW_BLEND Or AW_ACTIVATE =
    ''' &amp;H80000 Or &amp;H20000 = &amp;HA0000.
    ''' </summary>
    Const AW_HOR_POSITIVE As Integer = &H1
    Const AW_HOR_NEGATIVE As Integer = &H2
    Const AW_VER_POSITIVE As Integer = &H4
    Const AW_VER_NEGATIVE As Integer = &H8
    Const AW_CENTER As Integer = &H10
    Const AW_HIDE As Integer = &H10000
    Const AW_ACTIVATE As Integer = &H20000
    Const AW_SLIDE As Integer = &H40000
    Const AW_BLEND As Integer = &H80000
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' Appends one item per row without clearing, so callers clear ListViewEx2 first. GUIDE_NO is
    ''' the item text and the eight columns after it are subitems, so SubItems(1) is GUIDE_NAME.
    ''' </summary>
    Sub loadlv(ByVal yg As DataTable)
        Dim lv As ListViewItem
        For i As Integer = 0 To yg.Rows.Count - 1
            lv = New ListViewItem
            If yg.Rows(i)("GUIDE_NO").ToString = "" Then
                lv.Text = ""
            Else
                lv.Text = yg.Rows(i)("GUIDE_NO").ToString
            End If
            If yg.Rows(i)("GUIDE_NAME").ToString = "" Then
                lv.SubItems.Add("")
            Else
                lv.SubItems.Add(yg.Rows(i)("GUIDE_NAME")).ToString()
            End If
            If yg.Rows(i)("DUTIES_FIELD").ToString = "" Then
                lv.SubItems.Add("")
            Else
                lv.SubItems.Add(yg.Rows(i)("DUTIES_FIELD")).ToString()
            End If
            If yg.Rows(i)("STAFF_WAGE").ToString = "" Then
                lv.SubItems.Add("")
            Else
                lv.SubItems.Add(yg.Rows(i)("STAFF_WAGE")).ToString()
            End If
            If yg.Rows(i)("AMOUNT_WAGE").ToString = "" Then
                lv.SubItems.Add("")
            Else
                lv.SubItems.Add(yg.Rows(i)("AMOUNT_WAGE")).ToString()
            End If
            If yg.Rows(i)("DATE_WAGE").ToString = "" Then
                lv.SubItems.Add("")
            Else
                lv.SubItems.Add(yg.Rows(i)("DATE_WAGE")).ToString()
            End If
            If yg.Rows(i)("DATE_TERMINATION").ToString = "" Then
                lv.SubItems.Add("")
            Else
                lv.SubItems.Add(yg.Rows(i)("DATE_TERMINATION")).ToString()
            End If
            If yg.Rows(i)("OPERATOR").ToString = "" Then
                lv.SubItems.Add("")
            Else
                lv.SubItems.Add(yg.Rows(i)("OPERATOR")).ToString()
            End If
            If yg.Rows(i)("REMARKS").ToString = "" Then
                lv.SubItems.Add("")
            Else
                lv.SubItems.Add(yg.Rows(i)("REMARKS")).ToString()
            End If
            ' Keeping the DataRow lets the selection handler read every column, including
            ' WAGE__ID, which is never displayed.
            lv.Tag = yg.Rows(i)
            ListViewEx2.Items.Add(lv)
        Next
        lv = Nothing
    End Sub
    ''' <summary>
    ''' Fades in over 200 ms, fills the list and sets the default date range before the permission
    ''' check runs.
    ''' </summary>
    Private Sub REGISTRATION_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE) '渐入效果
        Me.UpdateStyles()
        Dim datTable As New DataTable '查询列表
        datTable = mydb.Find("", "", "")
        loadlv(datTable)
        xingming.Focus()
        DateTime_qs.Value = Now
        ' Defaults to one month after the start, for example 15 March gives 15 April, and
        ' AddMonths clamps 31 January to the last day of February.
        DateTime_zz.Value = Now.AddMonths(1)
        ' Modify and delete need currID, which only a list selection sets.
        ButtonX2.Enabled = False
        ButtonX3.Enabled = False
        Call jieduanxuanxian()
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The name is checked before the amount, so an empty name is reported even when the amount
        ' is also 0.
        If xingming.Text.Trim.Length = 0 Then
            MsgBox("    请选择员工姓名！   ", vbInformation, "员工管理")
            xingming.Focus()
            Exit Sub
        ElseIf jinge.Value = 0 Then
            MsgBox("    请输入发生金额！   ", vbInformation, "错误提示")
            jinge.Focus()
            Exit Sub
        End If
        Dim ht As New Hashtable
        ht.Add("GUIDE_NAME", xingming.Text)
        ht.Add("GUIDE_NO", bianhao.Text)
        ht.Add("DUTIES_FIELD", zhiwu.Text)
        ht.Add("STAFF_WAGE", gongzi1.Text)
        ht.Add("AMOUNT_WAGE", jinge.Value)
        ' CStr formats the date with the current culture's date and time pattern.
        ht.Add("DATE_WAGE", CStr(DateTime_qs.Value))
        ht.Add("DATE_TERMINATION", CStr(DateTime_zz.Value))
        ht.Add("OPERATOR", caozuoyuan1)
        ht.Add("REMARKS", REMARKS_DJ.Text)
        ' The same Hashtable is passed to mydb.Add and then to MK.AddSQL with the table name.
        mydb.Add(ht)
        MK.AddSQL("WAGE_REGISTRATION", ht, "")
        MsgBox("    员工(" & xingming.Text & ")工资登记成功！" & vbCrLf + vbCrLf & "    点击【确定】后，可以继续添加员工工资信息！   ", vbInformation, "员工工资登记")
        ' Cleared because loadlv only appends.
        ListViewEx2.Items.Clear()
        Dim datTable1 As New DataTable '查询列表
        datTable1 = mydb.Find("", "", "")
        loadlv(datTable1)
    End Sub
    Public Sub caozuoyuan(ByVal czy As String)
        caozuoyuan1 = czy
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' TextBoxX1 holds the AMOUNT_WAGE stored when the row was selected, so the save goes ahead
        ' only when the amount differs. Edits to other fields alone are turned away.
        If jinge.Value = TextBoxX1.Text Then
            MsgBox("    您未对<发生金额>进行修改！   ", vbInformation, "错误提示")
            jinge.Focus()
            Exit Sub
        End If
        Dim ht As New Hashtable
        ht.Add("GUIDE_NAME", xingming.Text)
        ht.Add("GUIDE_NO", bianhao.Text)
        ht.Add("DUTIES_FIELD", zhiwu.Text)
        ht.Add("STAFF_WAGE", gongzi1.Text)
        ht.Add("AMOUNT_WAGE", jinge.Value)
        ht.Add("DATE_WAGE", CStr(DateTime_qs.Value))
        ht.Add("DATE_TERMINATION", CStr(DateTime_zz.Value))
        ht.Add("OPERATOR", caozuoyuan1)
        ht.Add("REMARKS", REMARKS_DJ.Text)
        ' The condition uses the currID of the last selected row, and the same Hashtable and
        ' condition are then given to MK.UpdateSQL.
        mydb.Update(ht, "WAGE__ID=" & currID)
        MK.UpdateSQL("WAGE_REGISTRATION", ht, "WAGE__ID=" & currID, "", False)
        MsgBox("    员工工资登记信息修改成功！   ", vbInformation, "员工工资登记")
        ListViewEx2.Items.Clear()
        Dim datTable1 As New DataTable '查询列表
        datTable1 = mydb.Find("", "", "")
        loadlv(datTable1)
    End Sub
    ''' <summary>
    ''' sender is used late-bound, and each empty column falls back to a default: the amount to 0,
    ''' the start date to now and the end date to one month ahead.
    ''' </summary>
    Private Sub ListViewEx2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx2.SelectedIndexChanged
        If sender.SelectedItems.count > 0 Then
            If sender.SelectedItems(0).tag("GUIDE_NO").ToString() <> "" Then
                bianhao.Text = sender.SelectedItems(0).tag("GUIDE_NO").ToString()
            Else
                bianhao.Text = ""
            End If
            If sender.SelectedItems(0).tag("GUIDE_NAME").ToString() <> "" Then
                xingming.Text = sender.SelectedItems(0).tag("GUIDE_NAME").ToString()
            Else
                xingming.Text = ""
            End If
            If sender.SelectedItems(0).tag("GUIDE_NO").ToString() <> "" Then
                bianhao.Text = sender.SelectedItems(0).tag("GUIDE_NO").ToString()
            Else
                bianhao.Text = ""
            End If
            If sender.SelectedItems(0).tag("GUIDE_NO").ToString() <> "" Then
                bianhao.Text = sender.SelectedItems(0).tag("GUIDE_NO").ToString()
            Else
                bianhao.Text = ""
            End If
            If sender.SelectedItems(0).tag("DUTIES_FIELD").ToString() <> "" Then
                zhiwu.Text = sender.SelectedItems(0).tag("DUTIES_FIELD").ToString()
            Else
                zhiwu.Text = ""
            End If
            If sender.SelectedItems(0).tag("STAFF_WAGE").ToString() <> "" Then
                gongzi1.Text = sender.SelectedItems(0).tag("STAFF_WAGE").ToString()
            Else
                gongzi1.Text = ""
            End If
            If sender.SelectedItems(0).tag("AMOUNT_WAGE").ToString() <> "" Then
                jinge.Value = sender.SelectedItems(0).tag("AMOUNT_WAGE").ToString()
                TextBoxX1.Text = sender.SelectedItems(0).tag("AMOUNT_WAGE").ToString()
            Else
                jinge.Value = 0
            End If
            If sender.SelectedItems(0).tag("DATE_WAGE").ToString() <> "" Then
                DateTime_qs.Value = sender.SelectedItems(0).tag("DATE_WAGE").ToString()
            Else
                DateTime_qs.Value = Now
            End If
            If sender.SelectedItems(0).tag("DATE_TERMINATION").ToString() <> "" Then
                DateTime_zz.Value = sender.SelectedItems(0).tag("DATE_TERMINATION").ToString()
            Else
                DateTime_zz.Value = Now.AddMonths(1)
            End If
            If sender.SelectedItems(0).tag("REMARKS").ToString() <> "" Then
                REMARKS_DJ.Text = sender.SelectedItems(0).tag("REMARKS").ToString()
            Else
                REMARKS_DJ.Text = ""
            End If
            ' Read from the row in Tag, since no list column shows this key.
            currID = sender.SelectedItems(0).tag("WAGE__ID")
            ButtonX2.Enabled = True
            ButtonX3.Enabled = True
        End If
    End Sub
    Private Sub ProductSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductSearch.Click
        Dim datTable As New DataTable
        ' Doubling single quotes keeps the keyword inside the SQL string literal, so O'Neil
        ' becomes O''Neil, and the filter matches it as a substring of GUIDE_NO or GUIDE_NAME.
        Dim keyword As String = REGISTRATION_1.Text.Replace("'", "''")
        datTable = mydb.Find("", "GUIDE_NO like '%" & keyword & "%' or GUIDE_NAME like '%" & keyword & "%'", "")
        ListViewEx2.Items.Clear()
        loadlv(datTable)
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If ListViewEx2.SelectedItems.Count > 0 Then
            ' The name is read before the delete so the message can still show it afterwards.
            Dim strName As String = ListViewEx2.SelectedItems(0).SubItems(1).Text
            mydb.Delete("WAGE__ID=" & currID)
            ListViewEx2.Items.RemoveAt(0)
            MsgBox("   员工工资登记[" & strName & "],删除成功！  ", vbInformation, "工资登记提醒")
        Else
            MsgBox("   请选中员工工资登记记录后，再移除该记录！ ", vbInformation, "工资登记提醒")
        End If
        If ListViewEx2.Items.Count < 1 Then ButtonX3.Enabled = False
        ' The list is rebuilt from mydb.Find whichever branch ran above.
        Dim datTable1 As New DataTable '查询列表
        datTable1 = mydb.Find("", "", "")
        ListViewEx2.Items.Clear()
        loadlv(datTable1)
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Both close boxes fade the window out over 100 ms before closing.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE) '渐出效果
        Me.Close()
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            ' The new position is the cursor's screen point minus the click offset, also raised by
            ' the caption height and border height. A click at (10,5) with caption 23 and border 1
            ' gives an offset of (-10,-29).
            Dim oNewLocation As Point = Me.PointToScreen(New Point(e.X, e.Y))
            oNewLocation.Offset((oPointClicked.X * -1), (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = oNewLocation
        End If
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Ends the drag so later moves over PictureBox1 no longer move the form.
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 shows while the cursor is over it or over PictureBox4, and hides when the
        ' cursor leaves PictureBox5.
        PictureBox5.Visible = True
    End Sub
    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub
    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

    ''' <summary>
    ''' Public so it can be run again after the form loads. tishi is visible only when
    ''' gongnenquanxian denies GONGZIDENGJI, and in that case both the employee pick and add buttons
    ''' are disabled.
    ''' </summary>
    Public Sub jieduanxuanxian()
        If gongnenquanxian("GONGZIDENGJI") = True Then
            tishi.Visible = False
            Button1.Enabled = True
            ButtonX1.Enabled = True
        Else
            tishi.Visible = True
            Button1.Enabled = False
            ButtonX1.Enabled = False
        End If
    End Sub
End Class
