' Keeps a grid of staff who share commission on one charge, then works out and saves each one's
' commission. Staff are added by number through the button or the Enter key, or by ID through
' tianjia. Each row holds number, name, duties, commission label, amount text, comment and, in
' column 6, the staff ID. dvId walks the rows and calls yuangongticheng, which fills the shared
' fields zongjia, tichebilie and tichejine and calls fenjieduan for tiered types. dvId then stores
' one record per row and resets those fields.
Imports DevComponents.DotNetBar
Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Adds a grid row for the staff member with this GUIDE_ID and maps Commission_type to the
    ''' display label and amount text, the same way ButtonX16_Click does.
    ''' </summary>
    Public Sub tianjia(ByVal ygID As Integer)
        Dim RowCount As Integer
        ' The count is taken before Rows.Add, so it is the index of the row being added. For
        ' example, 3 existing rows give index 3.
        RowCount = DataGridViewX1.Rows.Count
        Dim guides As DataTable = New DataTable
        guides = mytg.Find("", "GUIDE_ID=" & ygID & "", "")
        DataGridViewX1.Rows.Add()
        Dim DGVr As DataGridViewRow
        DGVr = DataGridViewX1.Rows(RowCount)
        If guides.Rows.Count > 0 Then
            DGVr.Cells(0).Value = guides.Rows(0)("GUIDE_NO").ToString()
            DGVr.Cells(1).Value = guides.Rows(0)("GUIDE_NAME").ToString
            DGVr.Cells(2).Value = guides.Rows(0)("DUTIES_FIELD").ToString
            ' Types 0 and 1 show the stored Amount. Types 2 and 3 show a text note, because their
            ' amount depends on the tier table at save time. Any other value shows 0.
            If guides.Rows(0)("Commission_type").ToString = "0" Then
                DGVr.Cells(3).Value = "按比例"
                DGVr.Cells(4).Value = guides.Rows(0)("Amount").ToString
            ElseIf guides.Rows(0)("Commission_type").ToString = "1" Then
                DGVr.Cells(3).Value = "按金额"
                DGVr.Cells(4).Value = guides.Rows(0)("Amount").ToString
            ElseIf guides.Rows(0)("Commission_type").ToString = "2" Then
                DGVr.Cells(3).Value = "分阶段提成"
                DGVr.Cells(4).Value = "以收款金额为标准"
            ElseIf guides.Rows(0)("Commission_type").ToString = "3" Then
                DGVr.Cells(3).Value = "固定提成+超出部分按阶段提成"
                If guides.Rows(0)("Amount").ToString <> "" Then
                    DGVr.Cells(4).Value = "以收款金额为标准"
                Else
                    DGVr.Cells(4).Value = "未设置提成标准"
                End If
            Else
                DGVr.Cells(3).Value = "未设置提成"
                DGVr.Cells(4).Value = 0
            End If

            DGVr.Cells(5).Value = ""
            DGVr.Cells(6).Value = guides.Rows(0)("GUIDE_ID").ToString
        End If
    End Sub

    ''' <summary>
    ''' Removes only the first selected row. With no selection, the status label shows a red message
    ''' instead.
    ''' </summary>
    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        If DataGridViewX1.SelectedRows.Count > 0 Then
            DataGridViewX1.Rows.Remove(DataGridViewX1.SelectedRows(0))
        Else
            zhuangtailan.Text = "未选择提成员工，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Looks up the typed staff number and appends it only if that number is not already in the
    ''' grid.
    ''' </summary>
    Private Sub ButtonX16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX16.Click
        Dim RowCount As Integer
        RowCount = DataGridViewX1.Rows.Count
        Dim guides As DataTable = New DataTable
        ' Single quotes are doubled so that a quote typed in the box stays inside the filter's
        ' string literal.
        guides = mytg.Find("", "GUIDE_NO='" & yuangong.Text.Trim.Replace("'", "''") & "'", "")
        If guides.Rows.Count > 0 Then
            ' chongfu reports its result through the shared yungongCF flag, so the flag must be
            ' read right after this call.
            chongfu(yuangong.Text.Trim)
            If yungongCF = False Then
                DataGridViewX1.Rows.Add()
                Dim DGVr As DataGridViewRow
                DGVr = DataGridViewX1.Rows(RowCount)
                DGVr.Cells(0).Value = guides.Rows(0)("GUIDE_NO").ToString
                DGVr.Cells(1).Value = guides.Rows(0)("GUIDE_NAME").ToString
                DGVr.Cells(2).Value = guides.Rows(0)("DUTIES_FIELD").ToString
                If guides.Rows(0)("Commission_type").ToString = "0" Then
                    DGVr.Cells(3).Value = "按比例"
                    DGVr.Cells(4).Value = guides.Rows(0)("Amount").ToString
                ElseIf guides.Rows(0)("Commission_type").ToString = "1" Then
                    DGVr.Cells(3).Value = "按金额"
                    DGVr.Cells(4).Value = guides.Rows(0)("Amount").ToString
                ElseIf guides.Rows(0)("Commission_type").ToString = "2" Then
                    DGVr.Cells(3).Value = "分阶段提成"
                    DGVr.Cells(4).Value = "以收款金额为标准"
                ElseIf guides.Rows(0)("Commission_type").ToString = "3" Then
                    DGVr.Cells(3).Value = "固定提成+超出部分按阶段提成"
                    If guides.Rows(0)("Amount").ToString <> "" Then
                        DGVr.Cells(4).Value = "以收款金额为标准"
                    Else
                        DGVr.Cells(4).Value = "未设置提成标准"
                    End If
                Else
                    DGVr.Cells(3).Value = "未设置提成"
                    DGVr.Cells(4).Value = 0
                End If

                DGVr.Cells(5).Value = ""
                DGVr.Cells(6).Value = guides.Rows(0)("GUIDE_ID").ToString
            Else
                zhuangtailan.Text = "员工已经存在，请重新选择！"
                zhuangtailan.ForeColor = Color.Red
            End If
        Else
            zhuangtailan.Text = "没有该员工信息，请重新输入！"
            zhuangtailan.ForeColor = Color.Red
            yuangong.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Resets yungongCF to False, then sets it True if any row's column 0 equals the number. A
    ''' later non-match never clears it.
    ''' </summary>
    Sub chongfu(ByVal guideNo As String)
        yungongCF = False
        If DataGridViewX1.Rows.Count > 0 Then
            For i As Integer = 0 To DataGridViewX1.Rows.Count - 1
                ' Also matches the full-width form from StrConv(vbWide), so a number entered in
                ' half-width still finds a full-width copy already in the grid.
                If guideNo = DataGridViewX1.Item(0, i).Value Or StrConv(guideNo, vbWide) = DataGridViewX1.Item(0, i).Value Then
                    yungongCF = True
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Enter in the staff box runs the same add path as the button.
    ''' </summary>
    Private Sub yuangong_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles yuangong.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then   ''回车事件
            ButtonX16_Click(sender, New EventArgs)
        End If
    End Sub
    ''' <summary>
    ''' Writes one Deduct_a_percentage record per grid row. Every record shares the same FormNo,
    ''' RegDate and operator ID taken from the control's Tag.
    ''' </summary>
    Public Sub dvId()
        Dim myduty As New CallaFen.CallaFen(CALNELIA.OleConn, "Deduct_a_percentage")
        For i As Integer = 0 To DataGridViewX1.Rows.Count - 1
            ' Fills zongjia, tichebilie and tichejine for this row's staff ID before the record is
            ' built from them.
            yuangongticheng(DataGridViewX1.Item(6, i).Value)
            Dim hs As New Hashtable
            hs.Add("Staff_ID", DataGridViewX1.Item(6, i).Value)
            hs.Add("CHARGE_HISTORY_NO", FormNo)
            hs.Add("Staff_name", DataGridViewX1.Item(1, i).Value)
            hs.Add("GUIDE_NO", DataGridViewX1.Item(0, i).Value)
            hs.Add("Staff_DATETIME", RegDate.ToString)
            hs.Add("Input_Amount", zongjia)
            hs.Add("Staff_Ratio", tichebilie)
            hs.Add("Way_Commission", DataGridViewX1.Item(3, i).Value)
            hs.Add("Staff_Settlement", tichejine)
            hs.Add("COMMENT", DataGridViewX1.Item(5, i).Value)
            hs.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
            myduty.Add(hs)
            hs = Nothing
            ' The reset is required because yuangongticheng adds to zongjia with +=. Without it,
            ' the second row's base would include the first row's total.
            zongjia = 0
            tichebilie = 0
            tichejine = 0
        Next
        myduty = Nothing
    End Sub


    '员工提成
    Public Sub yuangongticheng(ByVal yuangongID As Integer)
        '提成标准
        Dim dtcs As DataTable = mycz.Find("", "", "")
        ' Builds the commission base from the first settings row. Each Y flag, or an arrears
        ' choice of 1 or 2, adds a form amount. Val turns non-numeric text into 0.
        If dtcs.Rows.Count > 0 Then
            If dtcs.Rows(0)("Recharge_amount") = "Y" Then '选择储值款项
                zongjia += Val(BALANCE.Text.Trim)
            End If
            ' Choice 1 adds the single arrears box, choice 2 adds the qiankuanshe total, and any
            ' other value adds nothing.
            If dtcs.Rows(0)("Arrears_to_select") = "1" Then     'Arrears_to_select欠款选择
                zongjia += Val(Owe_Money.Text.Trim)  '单笔欠款
            ElseIf dtcs.Rows(0)("Arrears_to_select") = "2" Then
                zongjia += qiankuanshe     '选择欠款金额 
            End If
            If dtcs.Rows(0)("Points_commission") = "Y" Then
                zongjia += BONUS_Money1.Value
            End If
            If dtcs.Rows(0)("Project_commission") = "Y" Then
                zongjia = zongjia + Val(DEAL_TIMES_Money.Text.Trim) + Val(shishoutaocan.Text.Trim)  '单笔消费实收
            End If
        End If
        ' If the staff member has several commission rows, each one overwrites the results, so the
        ' last row wins.
        Dim mydg As DataTable = mytgt.Find("", "GUIDE_ID=" & yuangongID & "", "")
        If mydg.Rows.Count > 0 Then
            For i As Integer = 0 To mydg.Rows.Count - 1
                If mydg.Rows(i)("Commission_type").ToString = "0" Then   '按比例
                    tichebilie = mydg.Rows(i)("Amount")
                    ' Percentage example: Amount 10 on a base of 500 gives 500 × 0.10 = 50.
                    tichejine = zongjia * (tichebilie / 100)
                ElseIf mydg.Rows(i)("Commission_type").ToString = "1" Then '按金额
                    tichebilie = mydg.Rows(i)("Amount")
                    tichejine = tichebilie
                ElseIf mydg.Rows(i)("Commission_type").ToString = "2" Then   '分阶段提成
                    ' fenjieduan sets tichebilie from the tier that holds the whole base. Example:
                    ' base 2000 in tier (1000, 3000] at 5 gives 100.
                    fenjieduan(zongjia)
                    tichejine = (tichebilie / 100) * zongjia
                ElseIf mydg.Rows(i)("Commission_type").ToString = "3" Then '固定提成+超出部分按阶段提成
                    ' Both fields must be non-empty. Otherwise tichejine keeps its earlier value,
                    ' which is 0 after dvId's reset.
                    If mydg.Rows(i)("Amount").ToString <> "" And mydg.Rows(i)("A_fixed_amount").ToString <> "" Then
                        ' Above the fixed part, that part earns Amount% and the excess earns the
                        ' tier rate found for the excess. Example: fixed 1000, Amount 5, base 1500
                        ' and tier rate 8 give 50 + 40 = 90. At or below the fixed part, the whole
                        ' base earns Amount%.
                        If mydg.Rows(i)("A_fixed_amount") < zongjia Then
                            fenjieduan(zongjia - mydg.Rows(i)("A_fixed_amount"))
                            tichejine = mydg.Rows(i)("A_fixed_amount") * (mydg.Rows(i)("Amount") / 100) + (tichebilie / 100) * (zongjia - mydg.Rows(i)("A_fixed_amount"))
                        Else
                            tichejine = zongjia * (mydg.Rows(i)("Amount") / 100)
                        End If
                    End If
                Else
                    tichebilie = 0
                    tichejine = 0
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Scans all tier rows and sets tichebilie from any row whose range holds the value. If several
    ''' match, the last one wins. If none match, tichebilie is left unchanged.
    ''' </summary>
    Public Sub fenjieduan(ByVal guding As Double)    '阶段提成标准起始值<固定金额<=阶段提成标准最大值
        Dim dtio As New DataTable
        dtio = mysc.Find("", "", "")
        If dtio.Rows.Count > 0 Then
            For i As Integer = 0 To dtio.Rows.Count - 1
                ' The lower bound is exclusive and the upper bound inclusive, so a value equal to
                ' one tier's Maximum belongs to that tier, not the next.
                If dtio.Rows(i)("Starting_Vlue") < guding And guding <= dtio.Rows(i)("Maximum") Then
                    tichebilie = dtio.Rows(i)("Commission_Percentage")
                End If
            Next
        End If
    End Sub


End Class
