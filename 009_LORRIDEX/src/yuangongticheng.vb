''' <summary>
''' Lets the user pick a shopping guide, choose a commission method and inputs, and append a
''' computed commission row to DataGridViewX1. On load and whenever a guide is selected, the guide's
''' SHOPPING_GUIDE record is fetched into the shared dt, and its Commission_type code selects a
''' matching ComboBoxEx1 item. LoadVwList writes the guide's ID, name and number, the base amount,
''' rate, method, commission and remark into one new grid row. The two staged methods call
''' fenjieduan, which leaves a stage percentage in the shared field tichebili; each caller reads
''' that value and then resets it to 0. A password dialog, xiugaimi, raises xiugaimima1, which turns
''' editing of IntegerInput1 and ComboBoxEx1 on or off.
''' </summary>
Public Class yuangongticheng
    ''' <summary>
    ''' mydb queries SHOPPING_GUIDE filtered by GUIDE_ID, while mysc always reads every row of
    ''' Stage_Classification with no filter.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "SHOPPING_GUIDE")
    Dim mysc As New CallaFen.CallaFen(CALNELIA.OleConn, "Stage_Classification")
    Dim dt As New DataTable
    Dim CurrProductClass, CurrServericClass As DataRow

    Public Event SelectServer(ByVal Product As DataRow)
    ''' <summary>
    ''' Holds the stage percentage found by fenjieduan; it is reset to 0 after each read, so a later
    ''' lookup that matches no stage gives 0 rather than an old rate.
    ''' </summary>
    Dim tichebili As Integer = 0

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
    Private Sub yuangongticheng_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '加载提成方式选择
        If ComboBoxEx1.Items.Count <= 0 Then
            ' These strings must match exactly the literals compared in LoadVwList and the
            ' SelectedIndexChanged handlers.
            ComboBoxEx1.Items.Add("按比例")
            ComboBoxEx1.Items.Add("按金额")
            ComboBoxEx1.Items.Add("分阶段提成")
            ComboBoxEx1.Items.Add("固定提成+超出部分按阶段提成")
            ComboBoxEx1.Items.Add("未设置提成")
        End If
        CALNELIA.Load_Shopping_GUIDE(SHOPPING_GUIDE_ID)
        ' The filter is built by joining the selected item's GUIDE_ID tag onto "GUIDE_ID =", so a
        ' guide must be selected before this runs.
        dt = mydb.Find("", "GUIDE_ID =" & SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"), "")


        '查找已选择提成员工的提成方式

        If dt.Rows(0).Item("Commission_type").ToString = "0" Then
            ' Commission_type is compared as text: "0" ratio, "1" amount, "2" staged, "3" fixed
            ' plus staged; any other value, including empty, falls to 未设置提成.
            ComboBoxEx1.SelectedItem = "按比例"
            Label7.Text = "该员工当前设置提成方式为：[按比例]"
        ElseIf dt.Rows(0).Item("Commission_type").ToString = "1" Then
            ComboBoxEx1.SelectedItem = "按金额"
            Label7.Text = "该员工当前设置提成方式为：[按金额]"
        ElseIf dt.Rows(0).Item("Commission_type").ToString = "2" Then
            ComboBoxEx1.SelectedItem = "分阶段提成"
            Label7.Text = "该员工当前设置提成方式为：[分阶段提成]"

        ElseIf dt.Rows(0).Item("Commission_type").ToString = "3" Then
            ComboBoxEx1.SelectedItem = "固定提成+超出部分按阶段提成"

            Label7.Text = "该员工当前设置提成方式为：[固定提成+超出部分按阶段提成]"
        Else
            ComboBoxEx1.SelectedItem = "未设置提成"

            Label7.Text = "该员工当前没有设置提成"
        End If

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        '添加员工提成

        LoadVwList()
    End Sub


    Public Sub LoadVwList()

        Dim rowcount As Integer = DataGridViewX1.Rows.Count '表格行数

        Dim table As DataTable = New DataTable		'  阶段表
        '查询员工表 人员信息 
        dt = mydb.Find("", "GUIDE_ID =" & SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"), "")
        '分阶段提成 
        table = mysc.Find("", "", "")

        '显示表行数+1
        DataGridViewX1.Rows.Add()
        ' Every pass of the loop writes into this one added row, so when dt has several rows the
        ' last non-empty guide name wins.
        Dim row As DataGridViewRow = DataGridViewX1.Rows(rowcount)


        For i = 0 To dt.Rows.Count - 1



            If SHOPPING_GUIDE_ID.Items.Count > 0 Then
                If Not dt.Rows(i).Item("GUIDE_NAME").ToString = "" Then


                    row.Cells(0).Value = SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID").ToString '员工id
                    row.Cells(1).Value = dt.Rows(i).Item("GUIDE_NAME").ToString
                    row.Cells(2).Value = dt.Rows(i).Item("GUIDE_NO").ToString

                Else
                    ' An empty GUIDE_NAME undoes the Rows.Add above and ends the method, so no
                    ' blank row is left behind.
                    DataGridViewX1.Rows.Remove(row)
                    MsgBox("   没有选择员工，请确认是否选择员工！  ", MsgBoxStyle.Information, "错误！")

                    Exit Sub

                End If

                row.Cells(3).Value = IntegerInput1.Value '分成金额
                If (ComboBoxEx1.SelectedItem = "按比例") Or (ComboBoxEx1.SelectedItem = "按金额") Or (ComboBoxEx1.SelectedItem = "分阶段提成") Or (ComboBoxEx1.SelectedItem = "固定提成+超出部分按阶段提成") Then
                    ' The rate cell takes BUY_COUNT1 for each of the four real methods and 0 for
                    ' 未设置提成.
                    row.Cells(4).Value = BUY_COUNT1.Value '提成比例
                Else
                    row.Cells(4).Value = 0
                End If

                If ComboBoxEx1.SelectedItem = "按比例" Then
                    row.Cells(5).Value = "按比例" '提成方式
                ElseIf ComboBoxEx1.SelectedItem = "按金额" Then
                    row.Cells(5).Value = "按金额" '提成方式
                ElseIf ComboBoxEx1.SelectedItem = "分阶段提成" Then
                    row.Cells(5).Value = "分阶段提成" '提成方式
                ElseIf ComboBoxEx1.SelectedItem = "固定提成+超出部分按阶段提成" Then
                    row.Cells(5).Value = "固定提成+超出部分按阶段提成" '提成方式
                Else
                    row.Cells(5).Value = "未设置提成" '提成方式
                End If
                '提成金额
                If Not IntegerInput1.Value = 0 And Not BUY_COUNT1.Value = 0 Then
                    If ComboBoxEx1.SelectedItem = "按比例" Then

                        ' For example, an amount of 2000 at rate 5 gives 2000 * 0.05 = 100.
                        row.Cells(6).Value = IntegerInput1.Value * (BUY_COUNT1.Value / 100) '提成金额
                    ElseIf ComboBoxEx1.SelectedItem = "按金额" Then
                        row.Cells(6).Value = BUY_COUNT1.Value '提成金额
                    ElseIf ComboBoxEx1.SelectedItem = "分阶段提成" Then

                        ' For example, if 1500 falls in a stage from 1000 up to 2000 at 3 percent,
                        ' the commission is 3 / 100 * 1500 = 45.
                        fenjieduan(IntegerInput1.Value)

                        row.Cells(6).Value = (tichebili / 100 * IntegerInput1.Value) '提成金额
                        tichebili = 0
                    ElseIf ComboBoxEx1.SelectedItem = "固定提成+超出部分按阶段提成" Then
                        ' Amount is the percentage paid on the first A_fixed_amount, and the stage
                        ' rate is paid on the excess; if either field is empty, the commission
                        ' cell is left unset.
                        If dt.Rows(0).Item("Amount").ToString <> "" And dt.Rows(0).Item("A_fixed_amount").ToString <> "" Then
                            If dt.Rows(0).Item("A_fixed_amount") < IntegerInput1.Value Then

                                fenjieduan(IntegerInput1.Value - dt.Rows(0).Item("A_fixed_amount"))

                                ' For example, with A_fixed_amount 1000, Amount 5, an input of
                                ' 3000 and an 8 percent stage for 2000, the result is 1000 * 0.05
                                ' + 0.08 * 2000 = 210.
                                row.Cells(6).Value = (dt.Rows(0).Item("A_fixed_amount") * (dt.Rows(0).Item("Amount") / 100) + ((tichebili) / 100 * (IntegerInput1.Value - dt.Rows(0).Item("A_fixed_amount"))))
                            Else

                                row.Cells(6).Value = (IntegerInput1.Value * (dt.Rows(0).Item("Amount") / 100))
                            End If

                            tichebili = 0
                        End If

                    ElseIf ComboBoxEx1.SelectedItem = "未设置提成" Then
                        row.Cells(6).Value = 0 '提成金额
                    Else
                        row.Cells(6).Value = 0 '提成金额
                    End If
                ElseIf IntegerInput1.Value = 0 Or BUY_COUNT1.Value = 0 Then

                    row.Cells(6).Value = 0 '提成金额

                Else
                    row.Cells(6).Value = 0 '提成金额
                End If
                row.Cells(7).Value = TextBoxX1.Text '备注
            End If

        Next

        ' The form handlers fetch dt again before reading it, so clearing it here does not affect
        ' them.
        dt = Nothing
        row = Nothing

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If DataGridViewX1.SelectedRows.Count > 0 Then '有项目被选择时
            ' Only the first selected row is removed, even when several rows are selected.
            DataGridViewX1.Rows.Remove(DataGridViewX1.SelectedRows.Item(0))
        Else
            MsgBox("    没有要删除的项！   ", MsgBoxStyle.Information, "删除提醒")
            Exit Sub
        End If
    End Sub

    Private Sub SHOPPING_GUIDE_ID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SHOPPING_GUIDE_ID.SelectedIndexChanged
        '选择员工提成
        dt = mydb.Find("", "GUIDE_ID =" & SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"), "")

        '查找已选择提成员工的提成方式

        If dt.Rows(0).Item("Commission_type").ToString = "0" Then
            ' Setting SelectedItem can fire ComboBoxEx1_SelectedIndexChanged, which zeroes
            ' BUY_COUNT1, so the stored value must be written after it.
            ComboBoxEx1.SelectedItem = "按比例"

            BUY_COUNT1.Text = dt.Rows(0).Item("Amount").ToString

        ElseIf dt.Rows(0).Item("Commission_type").ToString = "1" Then
            ComboBoxEx1.SelectedItem = "按金额"
            BUY_COUNT1.Text = dt.Rows(0).Item("Amount").ToString

        ElseIf dt.Rows(0).Item("Commission_type").ToString = "2" Then
            ComboBoxEx1.SelectedItem = "分阶段提成"
            ' For staged commission the displayed rate is the stage percentage for the amount now
            ' in IntegerInput1, not a stored value.
            fenjieduan(IntegerInput1.Value)
            BUY_COUNT1.Text = tichebili
            tichebili = 0

        ElseIf dt.Rows(0).Item("Commission_type").ToString = "3" Then
            ComboBoxEx1.SelectedItem = "固定提成+超出部分按阶段提成"
            If dt.Rows(0).Item("Amount").ToString <> "" Then
                BUY_COUNT1.Text = (dt.Rows(0).Item("Amount"))
            Else
                BUY_COUNT1.Text = (0)
            End If

        Else
            ComboBoxEx1.SelectedItem = "未设置提成"
            BUY_COUNT1.Text = 0

        End If

    End Sub


    ''' <summary>
    ''' Scans every stage and keeps the last row whose range holds guding, with the lower bound
    ''' excluded and the upper bound included: 1000 matches 0 to 1000 but not 1000 to 2000. When no
    ''' stage matches, tichebili keeps its previous value.
    ''' </summary>
    Public Sub fenjieduan(ByVal guding As Integer) '分阶段查找业务函数
        Dim table As DataTable = New DataTable		'  阶段表
        table = mysc.Find("", "", "")

        If table.Rows.Count > 0 Then

            For i = 0 To table.Rows.Count - 1
                If table.Rows(i).Item("Starting_Vlue") < guding And guding <= table.Rows(i).Item("Maximum") Then

                    tichebili = table.Rows(i).Item("Commission_Percentage")

                End If
            Next

        End If

    End Sub
    Private Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        ' Each branch clears the rate; only 按金额 hides Label6.
        If ComboBoxEx1.SelectedItem = "按比例" Then

            Label6.Visible = True
            BUY_COUNT1.Text = 0
        ElseIf ComboBoxEx1.SelectedItem = "按金额" Then

            Label6.Visible = False
            BUY_COUNT1.Text = 0
        Else
            Label6.Visible = True
            BUY_COUNT1.Text = 0
        End If

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' A single dialog instance is created with the form and reused; its text box is cleared before
    ''' each showing.
    ''' </summary>
    WithEvents xiugaimi As New xiugaimima
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        xiugaimi.TextBoxX1.Text = ""
        xiugaimi.TextBoxX1.Focus()
        xiugaimi.ShowDialog()

    End Sub

    Private Sub xiugaimi_xiugaimima1(ByVal Passwordxg As String) Handles xiugaimi.xiugaimima1
        ' Only the exact string "YES" enables the amount and method inputs; any other value
        ' disables both.
        If Passwordxg = "YES" Then
            IntegerInput1.Enabled = True
            ComboBoxEx1.Enabled = True
        Else
            IntegerInput1.Enabled = False
            ComboBoxEx1.Enabled = False
        End If
    End Sub
End Class
