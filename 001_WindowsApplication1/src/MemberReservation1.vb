''' <summary>
''' Manages member service reservations stored in a Jet database. The list shows Member_Reservation
''' rows filtered by alert date and member name, and picking a row fills the edit fields, which can
''' then be added, updated or deleted through the shared mytt wrapper before the list reloads.
''' Member and service fields are filled by the xuanzehuiyan1 and fuwuxuanze1 dialogs, whose events
''' copy columns of a chosen DataRow into the text boxes. Picking a member or a reservation also
''' shows that member's latest service purchase in the grid. Each list item's Tag holds its source
''' DataRow, which is how a selection maps back to column values, and a timer scans reservations due
''' within four hours.
''' </summary>
Public Class MemberReservation1

    ''' <summary>
    ''' The database file is looked for beside the executable; StartupPath has no trailing
    ''' backslash, so the path adds one.
    ''' </summary>
    Dim ku As String = Application.StartupPath + "\MkData.mdb"
    Dim Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + ku
    ''' <summary>
    ''' This single connection is shared by every TableDatabase the form creates, so closing it
    ''' affects all of them.
    ''' </summary>
    Dim OleConn As New OleDbConnection(Connstr)
    Dim Membername As DataRow
    ''' <summary>
    ''' mytd reads View_Deal_Detail for the service grid and the product list; mytt is the
    ''' Member_Reservation table used for listing, insert, update and delete.
    ''' </summary>
    Dim mytd As New TableDatabase(OleConn, "View_Deal_Detail")
    Dim mytt As New TableDatabase(OleConn, "Member_Reservation")
    ''' <summary>
    ''' The pop-up window (TANCHUANG) never sets it; LORRIDEX's MemberManagement passes the admin id.
    ''' </summary>
    Private caozuoyuan1 As String = "Tixingtanchuang"

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here because its handler has no Handles clause, unlike the MouseMove
        ' and MouseUp handlers of the same box.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub
    ''' <summary>
    ''' Sets the value written to OPERATOR_ID on add and update; until this is called, the field's
    ''' initial value is written.
    ''' </summary>
    Public Sub caozuoyuan(ByVal czy As String)
        caozuoyuan1 = czy
    End Sub

    Private Sub MemberReservation_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.CursorChanged
        ' Any open state of the shared connection ends on a cursor change, so code running
        ' afterwards cannot count on it staying open.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub
    ''' <summary>
    ''' Lists Member_Reservation rows using a where clause built from the date picker and name box;
    ''' the date is compared through format() against a date literal rather than with DateDiff as in
    ''' LoadVwList.
    ''' </summary>
    Public Sub LoadVwList1()
        Dim dt As New DataTable
        Dim dtCount As Integer
        Dim mylistItem As ListViewItem
        Dim mytt As New TableDatabase(OleConn, "Member_Reservation")
        Dim sql As String = ""
        If ALERT_DATE1.Text <> "" Then
            sql = " and format(ALERT_DATE,'YY-MM-DD')=#" & ALERT_DATE1.Value.ToShortDateString & "#"
        End If
        If Member_Name.Text <> "" Then
            If sql <> "" Then
                ' Single quotes in the name are doubled so the text stays inside the SQL literal;
                ' for example a'b becomes a''b.
                sql = sql & "  and Member_Name like'%" & Member_Name.Text.Trim.Replace("'", "''") & "%' "
            Else
                sql = sql & " Member_Name like'%" & Member_Name.Text.Trim.Replace("'", "''") & "%'  "
            End If
        End If

        dt = mytt.Find("", sql, "")

        ListViewEx1.Items.Clear()
        For dtCount = 0 To dt.Rows.Count - 1
            mylistItem = New ListViewItem
            ' MEMBER_NAME is assigned without ToString, so a null name fails on conversion, while
            ' the subitems turn null into an empty string.
            mylistItem.Text = dt.Rows(dtCount)("MEMBER_NAME")
            mylistItem.SubItems.Add(dt.Rows(dtCount)("MOBILE_NO").ToString)
            mylistItem.SubItems.Add(dt.Rows(dtCount)("ALERT_DATE").ToString)
            ' The Tag keeps the whole DataRow so the selection handler can read columns the list
            ' does not show.
            mylistItem.Tag = dt.Rows(dtCount)
            ListViewEx1.Items.Add(mylistItem)
        Next
        dt = Nothing
        mylistItem = Nothing
    End Sub
    Public Sub Loadfuwu()
        Dim dt As New DataTable
        Dim dtCount As Integer
        Dim Row As DataGridViewRow
        ' The subquery takes the largest DEAL_DATETIME among the member's service rows, so only
        ' items from that one latest deal are shown; with deals at 10:00 and 15:00, only the 15:00
        ' rows appear. With no match the subquery yields null and no rows come back.
        Dim sql As String = "select * from View_Deal_Detail where MEMBER.MEMBER_NO ='" & bianhao.Text.Trim.Replace("'", "''") & "' and MEMBER_NAME ='" & TextBoxX1.Text.Trim.Replace("'", "''") & "'and PRODUCT_Type='服务'and DEAL_DATETIME=(select max(DEAL_DATETIME) from View_Deal_Detail where  MEMBER.MEMBER_NO ='" & bianhao.Text.Trim.Replace("'", "''") & "' and MEMBER_NAME ='" & TextBoxX1.Text.Trim.Replace("'", "''") & "'and PRODUCT_Type='服务')"
        dt = mytd.Find(sql)
        DataGridViewX1.Rows.Clear()
        For dtCount = 0 To dt.Rows.Count - 1
            ' The grid is cleared before the loop, so the row just added always sits at index
            ' dtCount.
            DataGridViewX1.Rows.Add()
            Row = DataGridViewX1.Rows(dtCount)
            Row.Cells(0).Value = dt.Rows(dtCount)("PRODUCT_INFO_ID").ToString()
            Row.Cells(1).Value = dt.Rows(dtCount)("PRODUCT_NAME").ToString()
            Row.Cells(2).Value = dt.Rows(dtCount)("BUY_COUNT").ToString()
            Row.Cells(3).Value = dt.Rows(dtCount)("SHOPPING_GUIDE_NAME").ToString()
            Row.Cells(4).Value = dt.Rows(dtCount)("GET_BONUS").ToString()
            Row.Cells(5).Value = dt.Rows(dtCount)("DEAL_DATETIME").ToString()


        Next
        dt = Nothing
        Row = Nothing
    End Sub

    Private WithEvents fuwuxuanze1 As New ServiceSelectForm
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Reloads the list with whatever date and name filters are currently entered.
        LoadVwList()

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ShowDialog blocks until the dialog closes; the chosen service arrives through
        ' SelectServer1 before status and alert date are reset to their defaults.
        fuwuxuanze1.ShowDialog()

        EVENT_STATUS.SelectedIndex = 0
        ALERT_DATE.Value = Now()
    End Sub

    Private Sub MemberReservation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the form in over 200 ms; AW_ACTIVATE with AW_BLEND shows and activates it.
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()
        ' The guide combo is filled before the list loads, so a reservation picked later can match
        ' its guide by name.
        Load_Shopping_GUIDE(SHOPPING_GUIDE_ID1)
        EVENT_STATUS.SelectedIndex = 0
        ALERT_DATE.Value = Date.Now
        LoadVwList()

    End Sub
    Private WithEvents xuanzehuiyan1 As New xuanzehuiyan

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' After the member dialog closes, the grid is refreshed for the newly chosen member and
        ' the status, alert date and LEAVING_DEAL_TIMES are reset.
        xuanzehuiyan1.ShowDialog()
        Loadfuwu()
        EVENT_STATUS.SelectedIndex = 0
        ALERT_DATE.Value = Now()
        LEAVING_DEAL_TIMES.Items.Clear()
    End Sub

    ''' <summary>
    ''' Fills the combo with every Shopping_GUIDE row, keeping each DataRow in Tag so saving can
    ''' read GUIDE_NAME; with no rows nothing is selected, which the add check catches.
    ''' </summary>
    Public Sub Load_Shopping_GUIDE(ByVal GUIDE As DevComponents.DotNetBar.Controls.ComboBoxEx)
        Dim mytd As New TableDatabase(OleConn, "Shopping_GUIDE")
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim myitem As DevComponents.Editors.ComboItem
        dt = mytd.Find("", "", "")
        GUIDE.Items.Clear()
        For Each dr In dt.Rows
            myitem = New DevComponents.Editors.ComboItem
            myitem.Text = dr("GUIDE_NAME").ToString()
            myitem.Tag = dr
            GUIDE.Items.Add(myitem)
        Next
        If (dt.Rows.Count > 0) Then
            GUIDE.SelectedIndex = 0
        End If
        mytd = Nothing
        dt = Nothing
    End Sub
    ''' <summary>
    ''' Shows View_Deal_Detail product columns in ListViewEx1, the same list the reservations use,
    ''' with strWhere passed as the where clause.
    ''' </summary>
    Public Sub LoadProductList(ByVal strWhere As String)
        '加载商品信息
        Dim dt As New DataTable
        Dim dtCount As Integer
        Dim mylistItem As ListViewItem
        dt = mytd.Find("", strWhere, "")
        ListViewEx1.Items.Clear()
        For dtCount = 0 To dt.Rows.Count - 1
            mylistItem = New ListViewItem
            mylistItem.Text = dt.Rows(dtCount)("PRODUCT_NO").ToString
            mylistItem.SubItems.Add(dt.Rows(dtCount)("GROUP_NAME").ToString)
            mylistItem.SubItems.Add(dt.Rows(dtCount)("PRODUCT_NAME").ToString)
            mylistItem.SubItems.Add(dt.Rows(dtCount)("SALE_PRICE").ToString)
            mylistItem.SubItems.Add(dt.Rows(dtCount)("STOCK_NUM").ToString)
            mylistItem.SubItems.Add(dt.Rows(dtCount)("Min_STOCK_NUM").ToString)
            mylistItem.SubItems.Add(dt.Rows(dtCount)("Bar_Code").ToString)
            mylistItem.SubItems.Add(dt.Rows(dtCount)("Purchase_PRICE").ToString)
            mylistItem.SubItems.Add(dt.Rows(dtCount)("Deduct_a_percentage").ToString)
            mylistItem.SubItems.Add(dt.Rows(dtCount)("STORAGE_UNITS").ToString)
            mylistItem.Tag = dt.Rows(dtCount)
            ListViewEx1.Items.Add(mylistItem)
        Next
        dt = Nothing
        mylistItem = Nothing
    End Sub

    Private Sub xuanzehuiyan1_SelectServer(ByVal Product As System.Data.DataRow) Handles xuanzehuiyan1.SelectServer
        ' Copies the chosen member's number, name, grade and mobile into the form; the dialog
        ' raises this before it closes.
        bianhao.Text = Product("MEMBER_NO").ToString
        TextBoxX1.Text = Product("MEMBER_NAME").ToString
        huiyanleibie.Text = Product("GRADE_NAME").ToString
        TextBoxX8.Text = Product("MOBILE_NO").ToString

    End Sub

    Private Sub fuwuxuanze1_SelectServer1(ByVal Product As System.Data.DataRow) Handles fuwuxuanze1.SelectServer1
        ' Only the product number and name are copied; only the name is saved with the
        ' reservation.
        fuwubianhao.Text = Product("PRODUCT_NO").ToString
        fuwuming.Text = Product("PRODUCT_NAME").ToString

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click

        ' Checks run in the order name, service, guide; the guide check comes after four keys are
        ' added, and leaving there simply drops the hashtable.
        If Me.TextBoxX1.Text.Trim.Length = 0 Then
            MsgBox("    请输入会员名称！   ", MsgBoxStyle.Information, "会员预约")
            TextBoxX1.Focus()
            Exit Sub
        End If
        If Me.fuwuming.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务项目名称！   ", MsgBoxStyle.Information, "会员预约")
            fuwuming.Focus()
            Exit Sub
        End If
        ' Keys are the column names handed to mytt.Add, each paired with the text of its control.
        Dim NewFile As New Hashtable
        NewFile.Add("MEMBER_NO", bianhao.Text.ToString)
        NewFile.Add("MEMBER_NAME", TextBoxX1.Text.ToString)
        NewFile.Add("MOBILE_NO", TextBoxX8.Text.ToString)
        NewFile.Add("PRODUCT_NAME", fuwuming.Text.ToString)
        If SHOPPING_GUIDE_ID1.SelectedItem Is Nothing Then
            MsgBox("    请选择导购员！   ", MsgBoxStyle.Information, "会员预约")
            SHOPPING_GUIDE_ID1.Focus()
            Exit Sub
        End If
        NewFile.Add("GUIDE_NAME", SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_NAME").ToString)
        ' The alert time is stored as the culture-formatted text of the picker value.
        NewFile.Add("ALERT_DATE", ALERT_DATE.Value.ToString)
        ' SelectedIndex is set to 0 on load and after each dialog, so an item is normally present;
        ' an item with empty text falls back to a fixed default status.
        If EVENT_STATUS.SelectedItem.ToString <> "" Then
            NewFile.Add("EVENT_STATUS", EVENT_STATUS.SelectedItem.ToString)
        Else
            NewFile.Add("EVENT_STATUS", "预约")
        End If
        NewFile.Add("OPERATOR_ID", caozuoyuan1)
        NewFile.Add("COMMENT", CONTENT.Text.ToString)
        mytt.Add(NewFile)
        ' The id is read back by member number after the insert so the table passed to AddSQL
        ' carries it. The largest id for the member is the row just inserted, or "" when none matches.
        NewFile.Add("Member_Reservation_ID", GetFeileValue("Member_Reservation", "max(Member_Reservation_ID)", "MEMBER_NO='" & Me.bianhao.Text.Replace("'", "''") & "'"))
        MkUtilities.AddSQL("Member_Reservation", NewFile, "")

        MsgBox("    预约信息添加成功！   ", MsgBoxStyle.Information, "预约管理")
        LoadVwList()
    End Sub

    Public Sub xiugaiyuyue()
        ' Uses the same name and service checks as adding but no guide check, so with no guide
        ' selected, reading SelectedItem's Tag throws.
        If Me.TextBoxX1.Text.Trim.Length = 0 Then
            MsgBox("    请输入会员名称！   ", MsgBoxStyle.Information, "会员预约")
            TextBoxX1.Focus()
            Exit Sub
        End If
        If Me.fuwuming.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务项目名称！   ", MsgBoxStyle.Information, "会员预约")
            fuwuming.Focus()
            Exit Sub
        End If
        Dim NewFile As New Hashtable
        NewFile.Add("MEMBER_NO", bianhao.Text.ToString)
        NewFile.Add("MEMBER_NAME", TextBoxX1.Text.ToString)
        NewFile.Add("MOBILE_NO", TextBoxX8.Text.ToString)
        NewFile.Add("PRODUCT_NAME", fuwuming.Text.ToString)
        NewFile.Add("GUIDE_NAME", SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_NAME").ToString)
        NewFile.Add("ALERT_DATE", ALERT_DATE.Value.ToString)
        If EVENT_STATUS.SelectedItem.ToString <> "" Then
            NewFile.Add("EVENT_STATUS", EVENT_STATUS.SelectedItem.ToString)
        Else
            NewFile.Add("EVENT_STATUS", "预约")
        End If
        NewFile.Add("OPERATOR_ID", caozuoyuan1)
        NewFile.Add("COMMENT", CONTENT.Text.ToString)
        Dim reservationId As Long
        ' TryParse rejects empty or non-numeric text, so no update runs before a list pick has set
        ' Member_Reservation_ID; the where clause is built from the parsed Long, so only digits
        ' reach it.
        If Not Long.TryParse(Me.Member_Reservation_ID.Text.Trim, reservationId) Then
            MsgBox("    请选择要修改的预约信息！   ", MsgBoxStyle.Information, "预约管理")
            Exit Sub
        End If
        mytt.Update(NewFile, "Member_Reservation_ID=" & reservationId.ToString)
        NewFile.Add("Member_Reservation_ID", GetFeileValue("Member_Reservation", "Member_Reservation_ID", "MEMBER_NO='" & Me.bianhao.Text.Replace("'", "''") & "'"))
        MsgBox("    预约信息修改成功！   ", MsgBoxStyle.Information, "预约管理")
        LoadVwList()
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        xiugaiyuyue()

    End Sub
    '获取一个字段的值！
    Function GetFeileValue(ByVal TableName As String, ByVal FieldName As String, ByVal where As String) As String
        Dim mytd As New TableDatabase(OleConn, TableName)
        Dim result As String = ""
        Dim dt As DataTable

        ' Returns the first column of the first row, or "" when nothing matches; FieldName may be
        ' an expression such as max(...).
        dt = mytd.Find(FieldName, where, "")
        If dt.Rows.Count > 0 Then
            result = dt.Rows(0).Item(0).ToString
        End If
        dt = Nothing
        mytd = Nothing
        Return result
    End Function
    ''' <summary>
    ''' Lists reservations through mytt using a where clause built from the date picker and name
    ''' box.
    ''' </summary>
    Sub LoadVwList()
        Dim dt As New DataTable
        Dim dtCount As Integer
        Dim mylistItem As ListViewItem
        Dim mytd As New TableDatabase(OleConn, "EVENT_ALERT")
        Dim sql As String = ""
        ' DateDiff in days equals 0 for any time on the picked day, so an alert at 14:30 matches
        ' that date.
        If ALERT_DATE1.Text <> "" Then
            sql = "DateDiff('d',ALERT_DATE,#" & ALERT_DATE1.Value.ToShortDateString & "#)=0 "
        End If
        If Member_Name.Text.Trim <> "" Then
            If sql <> "" Then
                sql = sql & "  and MEMBER_NAME like'%" & Member_Name.Text.Trim.Replace("'", "''") & "%'  "
            Else
                ' With no date condition the name condition starts the clause, so it carries no
                ' leading "and".
                sql = sql & "  MEMBER_NAME like'%" & Member_Name.Text.Trim.Replace("'", "''") & "%'  "
            End If
        End If
        dt = mytt.Find("", sql, "")

        ListViewEx1.Items.Clear()
        For dtCount = 0 To dt.Rows.Count - 1
            mylistItem = New ListViewItem
            mylistItem.Text = dt.Rows(dtCount)("MEMBER_NAME")
            mylistItem.SubItems.Add(dt.Rows(dtCount)("MOBILE_NO").ToString)
            mylistItem.SubItems.Add(dt.Rows(dtCount)("ALERT_DATE").ToString)
            mylistItem.Tag = dt.Rows(dtCount)
            ListViewEx1.Items.Add(mylistItem)
        Next
        dt = Nothing
        mylistItem = Nothing
    End Sub
    ''' <summary>
    ''' Requires a parsed id and an OK confirmation; the same id condition is passed to mytt.Delete
    ''' and MkUtilities.DeleteSQL, and the list reloads before the success message.
    ''' </summary>
    Sub DeleteEvent()
        Dim reservationId As Long
        If Not Long.TryParse(Member_Reservation_ID.Text.Trim, reservationId) Then
            MsgBox("    请选择要删除的预约信息！   ", MsgBoxStyle.Information, "预约管理")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该预约信息！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "预约管理") = MsgBoxResult.Ok Then
            mytt.Delete("Member_Reservation_ID=" & reservationId.ToString)
            MkUtilities.DeleteSQL("Member_Reservation", "Member_Reservation_ID=" & reservationId.ToString, "")
            LoadVwList()
            MsgBox("    预约信息删除成功！   ", MsgBoxStyle.Information, "预约管理")
        End If

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        DeleteEvent()

    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged

        ' ItemSelectionChanged also fires when an item is deselected, so the count check skips the
        ' moment when nothing is selected; sender is read late-bound.
        If sender.SelectedItems.count > 0 Then
            Member_Reservation_ID.Text = sender.SelectedItems(0).tag("Member_Reservation_ID").ToString
            bianhao.Text = sender.SelectedItems(0).tag("MEMBER_NO").ToString
            TextBoxX1.Text = sender.SelectedItems(0).tag("MEMBER_NAME").ToString
            TextBoxX8.Text = sender.SelectedItems(0).tag("MOBILE_NO").ToString
            fuwuming.Text = sender.SelectedItems(0).tag("PRODUCT_NAME").ToString
            ' The guide is set by text, so the combo matches an item by its displayed name.
            SHOPPING_GUIDE_ID1.Text = ListViewEx1.SelectedItems(0).Tag("GUIDE_NAME").ToString
            ' A string is assigned to a Date property and is converted back using the current
            ' culture.
            ALERT_DATE.Value = sender.SelectedItems(0).tag("ALERT_DATE").ToString
            EVENT_STATUS.Text = ListViewEx1.SelectedItems(0).Tag("EVENT_STATUS").ToString
            CONTENT.Text = sender.SelectedItems(0).tag("COMMENT").ToString
            ' Refreshes the service grid for the member just loaded.
            Loadfuwu()

        End If
    End Sub

    Private Sub ButtonX3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        xiugaiyuyue()

    End Sub

    Sub SJYY()
        Dim ExpireNote As String = ""
        Dim I As Integer = 0
        Dim n As Integer = 1
        Dim dr As DataRow
        Dim dt As DataTable
        dt = MkUtilities.GetExpireyuyue()
        For Each dr In dt.Rows
            If CDate(dr("ALERT_DATE")) < Now.AddMinutes(240) And CDate(dr("ALERT_DATE")) > Now Then
                ExpireNote = ExpireNote & "   " & n & "、" & dr("MEMBER_NAME").ToString & vbCrLf
                I = I + 1
                n = n + 1
            End If
        Next

        If ExpireNote <> "" Then
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Runs the due-reservation scan on every timer tick.
        SJYY()
    End Sub
    Function dakaichuangti() As Boolean
        ' Returns False in every case.
        dakaichuangti = False
    End Function
    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Both picture boxes fade the form out over 100 ms, then close it.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub


    Dim oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Set by MouseDown and cleared by MouseUp; while it is true, MouseMove moves the form.
    ''' </summary>
    Dim bFormDragging As Boolean = False

    ''' <summary>
    ''' Cursor offset within PictureBox1 at the moment the drag began.
    ''' </summary>
    Dim oPointClicked As Point

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging = True Then

            Dim oPointMoveTo As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' Moves back by the click offset plus caption height and border height. If the point
            ' maps to screen (300,200) after a click at (10,5), with caption 23 and border 1, the
            ' form goes to (290,171).
            oPointMoveTo.Offset((oPointClicked.X * -1), ((oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1))

            Me.Location = oPointMoveTo
        End If
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 is a hover image: shown while the pointer moves over it or PictureBox4, and
        ' hidden when the pointer leaves it.
        PictureBox5.Visible = True
    End Sub
    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub
    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ' Moving over PictureBox4 brings the hidden PictureBox5 back, since a hidden box gets no
        ' mouse events itself.
        PictureBox5.Visible = True

    End Sub
    ''' <summary>
    ''' These are user32 AnimateWindow flags that can be combined with Or; this form uses AW_BLEND,
    ''' AW_ACTIVATE and AW_HIDE.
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
    ''' <summary>
    ''' Declare Auto binds to user32 AnimateWindow; the returned Boolean is ignored by both callers.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    Sub xiaogou()
        Dim l As Double = 0
        ' Steps Opacity from 0 by 0.02, about 51 steps of 5 ms each, with DoEvents letting the
        ' form repaint between steps.
        For l = 0 To 1 Step 0.02
            Me.Opacity = l
            Application.DoEvents()
            System.Threading.Thread.Sleep(5)
        Next
        ' A Double step can stop just below 1, so full opacity is set explicitly.
        Me.Opacity = 1
    End Sub

End Class
