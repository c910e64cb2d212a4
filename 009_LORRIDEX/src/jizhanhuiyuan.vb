' Lets the user pick a member from the View_Member view and reports the choice to the caller
' through the jifenhuiyuan event. On load the shared OleConn is opened if closed, and every member
' is listed. The search button reloads the grid, filtered by number or name. Choosing a row by
' button or double-click raises the event with that row's number, name and ID, then closes the
' form; disposing the form closes OleConn.
Imports DevComponents.DotNetBar
Imports CallaFen
Public Class jizhanhuiyuan

    Dim mydb As New CallaFen.CallaFen(OleConn, "View_Member")


    ''' <summary>
    ''' Closes the connection that the load handler opened, so OleConn is left closed once this form
    ''' is disposed.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub


    ''' <summary>
    ''' Handlers receive the selected member's number, name and integer ID, read from grid columns
    ''' 0, 1 and 4.
    ''' </summary>
    Public Event jifenhuiyuan(ByVal memberno As String, ByVal membername As String, ByVal MEMBER_ID1 As Integer)
    Dim MEMBER_NO1 As String = ""
    Dim MEMBER_NAME1 As String = ""
    Dim MEMBER_ID1 As Integer


    Private Sub TRACKRECORD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If

        ' Label3 shows the search hit count and starts at 0, while Label4 shows the full member
        ' count.
        Label3.Text = 0


        LoadVwList1()

    End Sub

    Sub LoadVwList()
        Dim dTable As New DataTable
        Dim i As Integer
        Dim dGrid As DataGridViewRow
        Dim where As String
        ' Single quotes are doubled, so input such as O'Brien becomes O''Brien inside the SQL
        ' literal; the text may match anywhere in either column.
        where = " MEMBER_NO like'%" & huiyuan_text1.Text.Replace("'", "''") & "%' Or MEMBER_NAME like'%" & huiyuan_text1.Text.Replace("'", "''") & "%'"
        dTable = mydb.Find("", where, "")
        DataGridViewX1.Rows.Clear()
        For i = 0 To dTable.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            dGrid = DataGridViewX1.Rows(i)
            dGrid.Cells(0).Value = dTable.Rows(i)("MEMBER_NO").ToString
            dGrid.Cells(1).Value = dTable.Rows(i)("MEMBER_NAME").ToString
            dGrid.Cells(2).Value = dTable.Rows(i)("GRADE_NAME").ToString
            dGrid.Cells(3).Value = dTable.Rows(i)("MOBILE_NO").ToString
            dGrid.Cells(4).Value = dTable.Rows(i)("MEMBER_ID").ToString
            ' Set on every row, so it ends at the match count; with no matches it keeps the 0 that
            ' the caller set.
            Label3.Text = DataGridViewX1.Rows.Count
        Next
        dTable = Nothing
        dGrid = Nothing
    End Sub


    Sub LoadVwList1()
        Dim dTable As New DataTable

        ' Empty filter arguments fetch every member.
        dTable = mydb.Find("", "", "")
        DataGridViewX1.Rows.Clear()
        Dim dGrid As DataGridViewRow
        For i = 0 To dTable.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            dGrid = DataGridViewX1.Rows(i)

            ' This column order must match the cell indexes that the selection handlers read.
            dGrid.Cells(0).Value = dTable.Rows(i)("MEMBER_NO").ToString
            dGrid.Cells(1).Value = dTable.Rows(i)("MEMBER_NAME").ToString
            dGrid.Cells(2).Value = dTable.Rows(i)("GRADE_NAME").ToString
            dGrid.Cells(3).Value = dTable.Rows(i)("MOBILE_NO").ToString
            dGrid.Cells(4).Value = dTable.Rows(i)("MEMBER_ID").ToString
            Label4.Text = dTable.Rows.Count

        Next

        dTable = Nothing
        dGrid = Nothing
    End Sub


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        Me.Close()
    End Sub

    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click

        If DataGridViewX1.Rows.Count > 0 Then
            MEMBER_NO1 = DataGridViewX1.SelectedRows(0).Cells(0).Value
            MEMBER_NAME1 = DataGridViewX1.SelectedRows(0).Cells(1).Value
            ' Cell 4 holds the ID as text, so it is converted back to Integer for the event.
            MEMBER_ID1 = CType(DataGridViewX1.SelectedRows(0).Cells(4).Value, Integer)
            RaiseEvent jifenhuiyuan(MEMBER_NO1, MEMBER_NAME1, MEMBER_ID1)
        End If
        ' The form closes whether or not a member was reported.
        Me.Close()

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Label3.Text = 0

        LoadVwList()
    End Sub

    Private Sub DataGridViewX1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellDoubleClick
        '选择会员
        If DataGridViewX1.Rows.Count > 0 Then
            MEMBER_NO1 = DataGridViewX1.SelectedRows(0).Cells(0).Value
            MEMBER_NAME1 = DataGridViewX1.SelectedRows(0).Cells(1).Value
            MEMBER_ID1 = CType(DataGridViewX1.SelectedRows(0).Cells(4).Value, Integer)
            RaiseEvent jifenhuiyuan(MEMBER_NO1, MEMBER_NAME1, MEMBER_ID1)
            ' Here the form closes only when the grid has rows.
            Me.Close()

        End If

    End Sub
End Class
