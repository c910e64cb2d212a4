''' <summary>
''' Sums deal history per day between two chosen dates, optionally for one operator, and shows one
''' grid row per day, with four text boxes holding running totals. Load opens the shared MK.OleConn
''' connection and Disposed closes it, so the connection stays open while this form is alive. The
''' totals only start from zero when ButtonX4 clears them before calling LoadVwSumList; a direct
''' call adds onto whatever the boxes already hold. ButtonX3 passes the grid to MK.DataToExecl, but
''' only if gongnenquanxian allows it.
''' </summary>
Public Class SaleStat

    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "View_DEAL_HISTORY")

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If

        StarData.Value = Now
        EndData.Value = Now
        MK.ADMIN_GRADE(OPERATOR_ID)
        ' The blank first entry means "all operators", because LoadVwSumList skips the operator
        ' filter when the text is empty.
        OPERATOR_ID.Items.Insert(0, "")
        OPERATOR_ID.Text = ""
    End Sub

    Public Sub LoadVwSumList()
        Dim mdt As New DataTable
        Dim str As String = "SELECT DEAL_DATE, sum(YINGSHOU_MONEY) as  YINGSHOU_MONEY1,sum(SHISHOU_MONEY) as SHISHOU_MONEY1, sum(YOUHUI_MONEY) as YOUHUI_MONEY1, sum(SHISHOU_CASH) as SHISHOU_CASH1, sum(KOUCHU_CARD_BALANCE) as KOUCHU_CARD_BALANCE1, sum(KOUCHU_DEALTIME) as KOUCHU_DEALTIME1, sum(GET_BONUS) as GET_BONUS1 FROM View_DEAL_HISTORY "
        ' Both ends are inclusive at day level: for a start on the 1st and an end on the 3rd, a
        ' deal on the 3rd gives DateDiff 0 against the end and is kept. If the start is after the
        ' end, no rows match.
        Dim tiaojian As String = "Where DateDiff('d',DEAL_DATE,#" & EndData.Value.ToShortDateString & "#)>=0  and  DateDiff('d',DEAL_DATE,#" & StarData.Value.ToShortDateString & "#)<=0"

        If OPERATOR_ID.Text <> "" Then

            ' Single quotes are doubled so the operator name stays inside its string literal.
            tiaojian = tiaojian & " and  OPERATOR_ID='" & OPERATOR_ID.Text.Replace("'", "''") & "'  "
        End If
        str &= tiaojian & " group by DEAL_DATE"
        mdt = mydb.Find(str)
        DataGridViewX1.Rows.Clear()
        For i = 0 To mdt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            With DataGridViewX1.Rows.Item(i)
                .Cells(0).Value = mdt.Rows(i)("DEAL_DATE").ToString
                .Cells(1).Value = mdt.Rows(i)("YINGSHOU_MONEY1").ToString
                .Cells(2).Value = mdt.Rows(i)("SHISHOU_MONEY1").ToString
                .Cells(3).Value = mdt.Rows(i)("KOUCHU_CARD_BALANCE1").ToString
                .Cells(4).Value = mdt.Rows(i)("KOUCHU_DEALTIME1").ToString
                ' The box text is converted to a number and the day's sum is added to it, so after
                ' a reset to 0, days of 10 and 5 leave 15.
                YINGSHOU_MONEY1.Text = YINGSHOU_MONEY1.Text + mdt.Rows(i)("YINGSHOU_MONEY1")
                SHISHOU_MONEY1.Text = SHISHOU_MONEY1.Text + mdt.Rows(i)("SHISHOU_MONEY1")
                KOUCHU_CARD_BALANCE1.Text = KOUCHU_CARD_BALANCE1.Text + mdt.Rows(i)("KOUCHU_CARD_BALANCE1")
                KOUCHU_DEALTIME1.Text = KOUCHU_DEALTIME1.Text + mdt.Rows(i)("KOUCHU_DEALTIME1")
            End With
        Next
        mdt = Nothing
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Needed because LoadVwSumList adds onto these boxes.
        YINGSHOU_MONEY1.Text = 0
        SHISHOU_MONEY1.Text = 0
        KOUCHU_CARD_BALANCE1.Text = 0
        KOUCHU_DEALTIME1.Text = 0
        LoadVwSumList()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim savepath As String = ""
            ' The default file name is built from today's year, month and day.
            SaveFileDialog1.FileName = "销售统计_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                savepath = SaveFileDialog1.FileName

                MK.DataToExecl(DataGridViewX1, savepath)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
            Exit Sub
        End If
    End Sub
End Class
