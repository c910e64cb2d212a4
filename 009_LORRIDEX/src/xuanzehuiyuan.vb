''' <summary>
''' Lets the user pick one record from the "View_Member" view and hands its values back to the
''' caller through the xuanzehuiyuan event. On load the shared MK.OleConn is opened if it is closed,
''' the grid is filled with every row, and disposal closes that connection again. ButtonX2 reloads
''' the grid filtered by the text in huiyuan_text1. ButtonX12 or a double-click copies the selected
''' row's cells into the private fields, raises the event and closes the form. Both fill routines
''' write the same seven grid columns, and the selection handlers read them back by index.
''' </summary>
Public Class xuanzehuiyuan
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Query helper bound to the shared MK.OleConn connection and the "View_Member" source, used by
    ''' both fill routines.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "View_Member")
    Dim MEMBER_NO1 As String = ""
    Dim MEMBER_NAME1 As String = ""
    Dim MEMBER_ID1 As Int32
    Dim SEX1 As String = ""
    Dim TEL1 As String = ""
    Dim MOBILE_NO1 As String = ""
    ''' <summary>
    ''' Subscribers receive cell values from the selected row in this order: column 0, column 1,
    ''' column 6, column 2, column 5, column 4.
    ''' </summary>
    Public Event xuanzehuiyuan(ByVal memberno As String, ByVal membername As String, ByVal MEMBER_ID1 As Integer, ByVal SEX As String, ByVal TEL As String, ByVal MOBILE_NO As String)
    ''' <summary>
    ''' Load opens this connection, so closing it here releases it once the form goes away.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        '恢复
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        Label3.Text = 0
        LoadVwList1()
    End Sub
    ''' <summary>
    ''' Matches the search text anywhere in MEMBER_NO or MEMBER_NAME. Single quotes are doubled so
    ''' they stay inside the literal, so O'Hara becomes '%O''Hara%'.
    ''' </summary>
    Public Sub LoadVwList()
        Dim TABLE2 As New DataTable
        Dim tdr As DataGridViewRow
        Dim wheres As String = " MEMBER_NO like'%" + huiyuan_text1.Text.Replace("'", "''") + "%' Or MEMBER_NAME like'%" + huiyuan_text1.Text.Replace("'", "''") + "%'"
        TABLE2 = mydb.Find("", wheres, "")
        DataGridViewX1.Rows.Clear()
        For i As Integer = 0 To TABLE2.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            tdr = DataGridViewX1.Rows(i)
            tdr.Cells(0).Value = TABLE2.Rows(i)("MEMBER_NO").ToString()
            tdr.Cells(1).Value = TABLE2.Rows(i)("MEMBER_NAME").ToString()
            ' The stored code becomes display text: "1" becomes 女, "0" becomes 男 and "2" becomes
            ' blank. Any other value leaves the cell unset.
            If TABLE2.Rows(i)("SEX").ToString() = "1" Then
                tdr.Cells(2).Value = "女"
            ElseIf TABLE2.Rows(i)("SEX").ToString() = "0" Then
                tdr.Cells(2).Value = "男"
            ElseIf TABLE2.Rows(i)("SEX").ToString() = "2" Then
                tdr.Cells(2).Value = ""
            End If
            tdr.Cells(3).Value = TABLE2.Rows(i)("GRADE_NAME").ToString()
            tdr.Cells(4).Value = TABLE2.Rows(i)("MOBILE_NO").ToString()
            tdr.Cells(5).Value = TABLE2.Rows(i)("TEL").ToString()
            tdr.Cells(6).Value = TABLE2.Rows(i)("MEMBER_ID").ToString()
            ' Set on every pass, so after the last row it equals the row count. With no rows it
            ' keeps the 0 that ButtonX2 assigned.
            Label3.Text = DataGridViewX1.Rows.Count
        Next
        TABLE2 = Nothing
        tdr = Nothing
    End Sub
    ''' <summary>
    ''' Passes empty filter arguments to Find to list every row, and reports the count in Label4
    ''' rather than Label3.
    ''' </summary>
    Public Sub LoadVwList1()
        Dim TABLE2 As New DataTable
        TABLE2 = mydb.Find("", "", "")
        DataGridViewX1.Rows.Clear()
        Dim tdr As DataGridViewRow
        For i As Integer = 0 To TABLE2.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            tdr = DataGridViewX1.Rows(i)
            tdr.Cells(0).Value = TABLE2.Rows(i)("MEMBER_NO").ToString()
            tdr.Cells(1).Value = TABLE2.Rows(i)("MEMBER_NAME").ToString()
            If TABLE2.Rows(i)("SEX").ToString() = "1" Then
                tdr.Cells(2).Value = "女"
            ElseIf TABLE2.Rows(i)("SEX").ToString() = "0" Then
                tdr.Cells(2).Value = "男"
            ElseIf TABLE2.Rows(i)("SEX").ToString() = "2" Then
                tdr.Cells(2).Value = ""
            End If
            tdr.Cells(3).Value = TABLE2.Rows(i)("GRADE_NAME").ToString()
            tdr.Cells(4).Value = TABLE2.Rows(i)("MOBILE_NO").ToString()
            tdr.Cells(5).Value = TABLE2.Rows(i)("TEL").ToString()
            tdr.Cells(6).Value = TABLE2.Rows(i)("MEMBER_ID").ToString()
            Label4.Text = TABLE2.Rows.Count
        Next
        TABLE2 = Nothing
        tdr = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        If DataGridViewX1.Rows.Count > 0 Then
            MEMBER_NO1 = DataGridViewX1.SelectedRows(0).Cells(0).Value
            MEMBER_NAME1 = DataGridViewX1.SelectedRows(0).Cells(1).Value
            ' The cell holds the string made by ToString, so it is converted to Int32 on
            ' assignment, for example "42" becomes 42.
            MEMBER_ID1 = DataGridViewX1.SelectedRows(0).Cells(6).Value
            ' Receives the display text (女, 男 or blank), not the stored code.
            SEX1 = DataGridViewX1.SelectedRows(0).Cells(2).Value
            TEL1 = DataGridViewX1.SelectedRows(0).Cells(5).Value
            MOBILE_NO1 = DataGridViewX1.SelectedRows(0).Cells(4).Value
            RaiseEvent xuanzehuiyuan(MEMBER_NO1, MEMBER_NAME1, MEMBER_ID1, SEX1, TEL1, MOBILE_NO1)

        End If
        ' Closes even when the grid is empty, in which case no event is raised.
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Label3.Text = 0
        LoadVwList()
    End Sub

    ''' <summary>
    ''' Header clicks report RowIndex -1 and are ignored, so the form stays open unless a data row
    ''' was double-clicked.
    ''' </summary>
    Private Sub DataGridViewX1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellDoubleClick
        If e.RowIndex >= 0 AndAlso DataGridViewX1.Rows.Count > 0 Then
            MEMBER_NO1 = DataGridViewX1.SelectedRows(0).Cells(0).Value
            MEMBER_NAME1 = DataGridViewX1.SelectedRows(0).Cells(1).Value
            MEMBER_ID1 = DataGridViewX1.SelectedRows(0).Cells(6).Value
            SEX1 = DataGridViewX1.SelectedRows(0).Cells(2).Value
            TEL1 = DataGridViewX1.SelectedRows(0).Cells(5).Value
            MOBILE_NO1 = DataGridViewX1.SelectedRows(0).Cells(4).Value
            RaiseEvent xuanzehuiyuan(MEMBER_NO1, MEMBER_NAME1, MEMBER_ID1, SEX1, TEL1, MOBILE_NO1)
            Me.Close()
        End If
    End Sub
End Class
