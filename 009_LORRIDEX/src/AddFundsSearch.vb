' Shows a member's charge history and running totals in a grid, using a connection it shares with
' other code. The form opens that connection on load and closes it on dispose. Choosing a member
' in Consume_Search1 first resets six total labels to 0. LoadVwList then fills the grid and adds
' each row's amounts onto those labels.
Imports System.Data.OleDb

Public Class AddFundsSearch
    ''' <summary>
    ''' Reads the CHARGE_HISTORY table through the shared CALNELIA.OleConn, so it relies on the open
    ''' and close done in the Load and Disposed handlers.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "CHARGE_HISTORY")
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closing the shared connection here also closes it for any other code still using
        ' CALNELIA.OleConn.
        If CALNELIA.OleConn.State = ConnectionState.Open Then
            CALNELIA.OleConn.Close()
        End If
    End Sub
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If CALNELIA.OleConn.State = ConnectionState.Closed Then
            CALNELIA.OleConn.Open()
        End If
    End Sub

    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember
        ' LoadVwList adds onto whatever the labels already hold, so without this reset the totals
        ' would carry over from the previous member.
        CHARGE_NUM.Text = 0
        BONUS.Text = 0
        LEAVING_DEAL_TIMES.Text = 0
        SHISHOU_MONEY.Text = 0
        qiankuan_2.Text = 0
        zhifu_2.Text = 0
        LoadVwList(Member)
    End Sub
    Public Sub LoadVwList(ByVal Member As System.Data.DataRow)
        Dim ldtb As New DataTable

        ' The member's Member_ID is joined without quotes into the filter text, so MEMBER_NO is
        ' matched as a number.
        ldtb = mydb.Find("", "MEMBER_NO=" & Member.Item("Member_ID"), "")

        ' Clearing first keeps grid row i aligned with table row i for the With block below.
        Me.DataGridViewX1.Rows.Clear()
        For i As Integer = 0 To ldtb.Rows.Count - 1
            Me.DataGridViewX1.Rows.Add()
            With Me.DataGridViewX1.Rows.Item(i)
                .Cells.Item(0).Value = ldtb.Rows(i)("CHARGE_HISTORY_NO").ToString()
                .Cells.Item(1).Value = ldtb.Rows(i)("CHARGE_DATETIME").ToString()
                .Cells.Item(2).Value = ldtb.Rows(i)("CHARGE_NUM").ToString()
                .Cells.Item(3).Value = ldtb.Rows(i)("BONUS").ToString()
                .Cells.Item(4).Value = ldtb.Rows(i)("LEAVING_DEAL_TIMES").ToString()
                .Cells.Item(5).Value = ldtb.Rows(i)("SHISHOU_MONEY").ToString()
                .Cells.Item(6).Value = ldtb.Rows(i)("Owe_Money").ToString()
                .Cells.Item(7).Value = ldtb.Rows(i)("Payment_of_arrears").ToString()
                .Cells.Item(8).Value = ldtb.Rows(i)("OPERATOR_ID").ToString()
                ' These four columns must hold numbers. CDec keeps any fractional part, and the
                ' empty text from a null throws.
                CHARGE_NUM.Text = CDec(CHARGE_NUM.Text) + CDec(ldtb.Rows(i)("CHARGE_NUM").ToString())
                BONUS.Text = CDec(BONUS.Text) + CDec(ldtb.Rows(i)("BONUS").ToString())
                LEAVING_DEAL_TIMES.Text = CDec(LEAVING_DEAL_TIMES.Text) + CDec(ldtb.Rows(i)("LEAVING_DEAL_TIMES").ToString())
                SHISHOU_MONEY.Text = CDec(SHISHOU_MONEY.Text) + CDec(ldtb.Rows(i)("SHISHOU_MONEY").ToString())
                ' A null Owe_Money gives empty text; that branch adds 0, so the total stays the
                ' same.
                If ldtb.Rows(i)("Owe_Money").ToString <> "" Then
                    qiankuan_2.Text = qiankuan_2.Text + ldtb.Rows(i)("Owe_Money")
                Else
                    qiankuan_2.Text = CDbl(qiankuan_2.Text) + 0
                End If
                If ldtb.Rows(i)("Payment_of_arrears").ToString <> "" Then
                    zhifu_2.Text = zhifu_2.Text + ldtb.Rows(i)("Payment_of_arrears")
                Else
                    zhifu_2.Text = CDbl(zhifu_2.Text) + 0
                End If
            End With
        Next

        ldtb = Nothing
    End Sub

End Class
