''' <summary>
''' A picker form for members. On load it fetches rows from View_Member through mydb and lists them.
''' The search button refetches only rows whose MEMBER_NO or MEMBER_NAME contains the typed text.
''' Choosing an item, by the select button or by double-click, raises SelectServer with that item's
''' DataRow and closes the form. Each list item keeps its source DataRow in Tag, which is how the
''' selection handlers get back the full record.
''' </summary>
Public Class xuanzehuiyan
    Dim mydb As New CallaFen.CallaFen(OleConn, "View_Member")
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private ProductClass As New DataTable
    Private CurrProductClass As DataRow
    Private CurrServericClass As DataRow

    ''' <summary>
    ''' Raised only when an item is selected. Its argument is the DataRow stored in that item's Tag.
    ''' </summary>
    Public Event SelectServer(ByVal Product As DataRow)

    Private Sub yuangongxuanze_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OleConn.State = ConnectionState.Open Then : OleConn.Close() : End If
        Dim Dt As New DataTable
        ' Passes empty strings for all three Find arguments, while the search button puts its
        ' filter in the second one.
        Dt = mydb.Find("", "", "")
        loadlv(Dt)
    End Sub

    ''' <summary>
    ''' Clears the list and rebuilds it, in the column order MEMBER_NO, MEMBER_NAME, GRADE_NAME,
    ''' MOBILE_NO. An empty table leaves the list empty.
    ''' </summary>
    Public Sub loadlv(ByVal mx As DataTable)
        ListViewEx1.Items.Clear()
        Dim i As Integer
        Dim itemx As ListViewItem
        For i = 0 To mx.Rows.Count - 1
            itemx = New ListViewItem
            itemx.Text = mx.Rows(i)("MEMBER_NO").ToString
            itemx.SubItems.Add(mx.Rows(i)("MEMBER_NAME").ToString)
            itemx.SubItems.Add(mx.Rows(i)("GRADE_NAME").ToString)
            itemx.SubItems.Add(mx.Rows(i)("MOBILE_NO").ToString)
            ' The selection handlers cast this Tag back to DataRow.
            itemx.Tag = mx.Rows(i)
            ListViewEx1.Items.Add(itemx)
        Next
        mx = Nothing
        itemx = Nothing
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' With nothing selected the click does nothing and the form stays open.
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer(CType(ListViewEx1.SelectedItems(0).Tag, DataRow))
            Me.Close()
        End If
    End Sub

    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer(CType(ListViewEx1.SelectedItems(0).Tag, DataRow))
            Me.Close()
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim Dt As New DataTable
        ' Single quotes are doubled so the typed text stays inside the literals, so O'Neil becomes
        ' '%O''Neil%'. The same text is matched against either column.
        Dt = mydb.Find("", "MEMBER_NO like '%" & MEMBER_NO.Text.Replace("'", "''") & "%'or MEMBER_NAME like '%" & MEMBER_NO.Text.Replace("'", "''") & "%' ", "")
        ListViewEx1.Items.Clear()
        loadlv(Dt)
    End Sub
End Class
