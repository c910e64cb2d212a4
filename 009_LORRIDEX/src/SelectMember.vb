' Lets the user filter member records by grade, mobile number and member number, shows the matches
' with a tick box each, and hands the ticked mobile numbers back to whoever listens for OK.
' LoadVwList builds a WHERE clause from the filled-in fields, queries the MEMBER table through
' mydb and refills the grid. The select-all and clear buttons only change the tick column 0. The
' confirm button joins column 3 of the ticked rows and raises OK.
Imports CallaFen
Public Class SelectMember
    ''' <summary>
    ''' Query helper for the MEMBER table over OleConn, shared by every search on this form.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "MEMBER")

    Private Sub SelectMember_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_MEMBER_GRADE_Ex(MEMBER_GRADE_ID)
    End Sub

    Public Sub LoadVwList()
        Dim dt As New DataTable
        Dim I As Integer
        Dim rows As DataGridViewRow
        Dim where As String = ""

        ' Each filter is added only when filled in, and " and " is prefixed only when where
        ' already has text, so a lone member number 12 gives "MEMBER_NO like'%12%'".
        If MEMBER_GRADE_ID.SelectedItem.ToString <> "" Then
            where = "  MEMBER_GRADE_ID=" & MEMBER_GRADE_ID.SelectedItem.tag("MEMBER_GRADE_ID")
        End If

        If MOBILE_NO.Text <> "" Then
            If where <> "" Then
                where &= " and MOBILE_NO like'%" & MOBILE_NO.Text.Replace("'", "''") & "%' "
            Else
                where &= "  MOBILE_NO like'%" & MOBILE_NO.Text.Replace("'", "''") & "%' "
            End If
        End If
        If MEMBER_NO.Text <> "" Then
            If where <> "" Then
                where &= " and MEMBER_NO like'%" & MEMBER_NO.Text.Replace("'", "''") & "%' "
            Else
                where &= "  MEMBER_NO like'%" & MEMBER_NO.Text.Replace("'", "''") & "%' "
            End If
        End If
        ' Members with an empty MOBILE_NO are left out whatever filters are set.
        If where <> "" Then
            where &= " and  MOBILE_NO<>''"
        Else
            where = "MOBILE_NO<>''"
        End If

        dt = mydb.Find("", where, "")
        DataGridViewX1.Rows.Clear()
        For I = 0 To dt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            rows = DataGridViewX1.Rows(I)
            ' Every found member starts ticked.
            rows.Cells(0).Value = True
            rows.Cells(1).Value = dt.Rows(I)("MEMBER_NO").ToString
            rows.Cells(2).Value = dt.Rows(I)("MEMBER_NAME").ToString
            rows.Cells(3).Value = dt.Rows(I)("MOBILE_NO").ToString
        Next
        dt = Nothing
        rows = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        LoadVwList()
    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim dgr As DataGridViewRow
        For Each dgr In DataGridViewX1.Rows
            dgr.Cells(0).Value = True
        Next
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Dim dgr As DataGridViewRow
        For Each dgr In DataGridViewX1.Rows
            dgr.Cells(0).Value = False
        Next
    End Sub

    ''' <summary>
    ''' Listeners receive the ticked mobile numbers as one comma-separated string.
    ''' </summary>
    Public Delegate Sub OKEventHandler(ByVal TelList As String)
    Public Event OK As OKEventHandler

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Dim TelList As String = ""
        Dim dgr As DataGridViewRow
        For Each dgr In DataGridViewX1.Rows
            ' Ticked rows holding 111 and 222 give "111,222". With nothing ticked, OK is still
            ' raised with an empty string.
            If dgr.Cells(0).Value = True Then
                If TelList = "" Then
                    TelList &= dgr.Cells(3).Value
                Else
                    TelList &= "," & dgr.Cells(3).Value
                End If
            End If
        Next
        RaiseEvent OK(TelList)
    End Sub
End Class
