' Gathers several Consume1 form tasks that share form-level state. The staff commission rows in
' the ticheng grid are saved to Service_Commission under CurrFormNo. A click in column 8 of
' DataGridViewX2 stores the clicked cell in shopColumn and shopRow and opens myyuangong, and
' either of its selection events writes guide names and IDs into that row. The fixed discount box
' is unlocked only when xiugaimi1 replies "YES", and each accepted rate recomputes the paid,
' discount and bonus amounts. The remaining handlers fade the window in, close it, drag it, and
' enable the return controls by permission.
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one Service_Commission row per staff row, all under the current form number and
    ''' Service_No2. The grid is then emptied, so the next payment pays none of them again.
    ''' </summary>
    Public Sub YGSGTC()
        Dim BCMDS As New CallaFen.CallaFen(OleConn, "Service_Commission")
        For i = 0 To ticheng.DataGridViewX1.Rows.Count - 1
            Dim ROW_CMD As New Hashtable
            ROW_CMD.Add("CHARGE_HISTORY_NO", CurrFormNo)
            ROW_CMD.Add("Service_No", Service_No2.Text)
            ROW_CMD.Add("Staff_ID", ticheng.DataGridViewX1.Item(0, i).Value)
            ROW_CMD.Add("GUIDE_NAME", ticheng.DataGridViewX1.Item(1, i).Value)
            ROW_CMD.Add("GUIDE_NO", ticheng.DataGridViewX1.Item(2, i).Value)
            ROW_CMD.Add("Total_Amount", ticheng.DataGridViewX1.Item(3, i).Value)
            ' Column 5 holds the commission kind and column 4 its value. The first and third kinds
            ' store the value with a percent sign, so 10 becomes "10%". The fourth kind puts a
            ' prefix before that, and any other kind stores the raw value.
            If ticheng.DataGridViewX1.Item(5, i).Value = "按比例" Then
                ROW_CMD.Add("Commission_percentage", ticheng.DataGridViewX1.Item(4, i).Value.ToString + "%")
            ElseIf ticheng.DataGridViewX1.Item(5, i).Value = "按金额" Then
                ROW_CMD.Add("Commission_percentage", ticheng.DataGridViewX1.Item(4, i).Value)
            ElseIf ticheng.DataGridViewX1.Item(5, i).Value = "分阶段提成" Then
                ROW_CMD.Add("Commission_percentage", ticheng.DataGridViewX1.Item(4, i).Value.ToString + "%")
            ElseIf ticheng.DataGridViewX1.Item(5, i).Value = "固定提成+超出部分按阶段提成" Then
                ROW_CMD.Add("Commission_percentage", "固定提成：" + ticheng.DataGridViewX1.Item(4, i).Value.ToString + "%")
            Else
                ROW_CMD.Add("Commission_percentage", ticheng.DataGridViewX1.Item(4, i).Value)
            End If
            ROW_CMD.Add("Service_Amount", ticheng.DataGridViewX1.Item(6, i).Value)
            ROW_CMD.Add("Classification ", ticheng.DataGridViewX1.Item(5, i).Value)
            ROW_CMD.Add("COMMENT", ticheng.DataGridViewX1.Item(7, i).Value)
            ROW_CMD.Add("Service_DATETIME", Now.ToString)
            ROW_CMD.Add("MEMBER_NAME", CurrMember("MEMBER_NAME"))
            ROW_CMD.Add("MEMBER_ID", CurrMember("MEMBER_ID"))
            ROW_CMD.Add("Commission_Type", "手工结算提成")
            ROW_CMD.Add("OPERATOR_ID", caozuoyuan1)
            ' A new Hashtable is built on each pass, so every row hands BCMDS its own set of keys.
            BCMDS.Add(ROW_CMD)
            ROW_CMD = Nothing
        Next
        ticheng.DataGridViewX1.Rows.Clear()
        BCMDS = Nothing
    End Sub
    Private Sub DataGridViewX2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX2.CellContentClick
        ' Column index goes into shopColumn and row index into shopRow, both held as strings and
        ' converted back when compared.
        shopColumn = e.ColumnIndex
        shopRow = e.RowIndex
        ' Only column 8 of a data row opens the picker, because a header click gives row index -1.
        If shopColumn = 8 And shopRow <> -1 Then
            myyuangong.TextBoxX1.Text = "按商品"
            myyuangong.ShowDialog()
        End If
    End Sub
    Private Sub myyuangong_Selectxiaofei(ByVal guideNames As String, ByVal guideIds As String) Handles myyuangong.Selectxiaofei
        ' Both selection handlers repeat the column-8 check. A selection that arrives while
        ' shopColumn points elsewhere changes nothing, and the row from the last click is the one
        ' written.
        If shopColumn = 8 And shopRow <> -1 Then
            Dim i As Integer
            Dim Items_Row As Integer = 0: Dim My_Max_Row As Integer = Me.DataGridViewX2.Rows.Count
            i = Val(shopRow)
            ' Column 7 takes the display names and column 12 the matching IDs, so the two stay
            ' paired on the same row.
            DataGridViewX2.Item(7, i).Value = guideNames
            DataGridViewX2.Item(12, i).Value = guideIds
        End If
    End Sub
    Private Sub myyuangong_Selectxiaofeidan(ByVal Product As System.Data.DataRow) Handles myyuangong.Selectxiaofeidan
        If shopColumn = 8 And shopRow <> -1 Then
            Dim i As Integer
            Dim Items_Row As Integer = 0: Dim My_Max_Row As Integer = Me.DataGridViewX2.Rows.Count
            i = Val(shopRow)
            ' This makes the same write as the name/ID handler, but takes GUIDE_NAME and GUIDE_ID
            ' from the selected DataRow.
            DataGridViewX2.Item(7, i).Value = Product("GUIDE_NAME")
            DataGridViewX2.Item(12, i).Value = Product("GUIDE_ID")
        End If
    End Sub
    Private Sub Label91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label91.Click
        xiugaimi1.TextBoxX1.Text = ""
        xiugaimi1.TextBoxX1.Focus()
        ' The box is emptied and focused before the modal dialog opens, so each attempt starts
        ' blank.
        xiugaimi1.ShowDialog()
    End Sub
    Private Sub xiugaimi1_xiugaimima1(ByVal Passwordxg As String) Handles xiugaimi1.xiugaimima1
        ' Only the exact reply "YES" unlocks the discount box. Any other reply locks it again.
        If Passwordxg = "YES" Then
            gudingzhekou.ReadOnly = False
        Else
            gudingzhekou.ReadOnly = True
        End If
    End Sub
    Private Sub gudingzhekou_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gudingzhekou.TextChanged
        ' Tag holds the last accepted rate, and non-numeric text or a rate above 1 is put back to
        ' it. Setting Text raises TextChanged again, and that second pass checks the restored
        ' value.
        If IsNumeric(sender.Text) = False Then
            sender.Text = sender.Tag
        End If
        If sender.Text.Trim <> "" Then
            If sender.Text > 1 Then
                sender.Text = sender.Tag
            Else
                sender.Tag = CDbl(sender.Text)
                ' For example, with YINGSHOU_MONEY1 at 200 and a rate of 0.85, SHISHOU_MONEY1
                ' becomes 170 and YOUHUI_MONEY1 becomes 30.
                SHISHOU_MONEY1.Text = Math.Round(YINGSHOU_MONEY1.Text * gudingzhekou.Text.Trim, 2)   '四舍五入取2位小数

                YOUHUI_MONEY1.Text = YINGSHOU_MONEY1.Text - SHISHOU_MONEY1.Text
                ' The bonus is the paid amount divided by BONUS_RATIO and rounded by CInt, so 170
                ' with a ratio of 10 gives 17. A blank or zero ratio gives 0 instead of dividing.
                If Convert.ToString(SysInfo("BONUS_RATIO")) <> "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then
                    GET_BONUS1.Text = CInt(SHISHOU_MONEY1.Text / SysInfo("BONUS_RATIO"))
                Else
                    GET_BONUS1.Text = 0
                End If
                zhekuoje = 1    '折扣金额
            End If
        End If
    End Sub
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        ' Both close pictures share this handler. AnimateWindow blends the window out over 100 ms
        ' before Close runs.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Close()
    End Sub
    '窗体拖动

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging = True Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' The offset subtracts the point where the drag began, plus the caption and border
            ' heights. This keeps the window at the same spot under the cursor, and it moves only
            ' while bFormDragging is set.
            oPointMoveTo.Offset(-oPointClicked.X, -(oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height))
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 is shown while the pointer is over PictureBox4 or PictureBox5, and it is
        ' hidden again when the pointer leaves PictureBox5.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True

    End Sub
    Public Sub xiaogou()
        Dim i As Double = 0
        i = 0
        ' Opacity rises by 0.02 every 5 ms, about 50 steps, and DoEvents lets the form repaint
        ' between steps. The final assignment sets it to exactly 1, whatever the floating-point
        ' sum reached.
        Do
            Me.Opacity = i
            Application.DoEvents()
            System.Threading.Thread.Sleep(5)
            i = i + 0.02
        Loop While i <= 1.0
        Me.Opacity = 1

    End Sub
    Public Sub jieduanxuanxian()
        ' The single TUIHUANHUO permission switches the same seven controls together. tishi is
        ' visible only when they are disabled.
        If gongnenquanxian("TUIHUANHUO") = True Then
            tishi.Visible = False
            ButtonX23.Enabled = True
            ButtonX22.Enabled = True
            ButtonX21.Enabled = True
            ButtonX16.Enabled = True
            Choose_returned.Enabled = True
            Returned_Enter.Enabled = True
            Delete_Enter.Enabled = True
        Else
            tishi.Visible = True
            ButtonX23.Enabled = False
            ButtonX22.Enabled = False
            ButtonX21.Enabled = False
            ButtonX16.Enabled = False
            Choose_returned.Enabled = False
            Returned_Enter.Enabled = False
            Delete_Enter.Enabled = False
        End If
    End Sub
End Class
