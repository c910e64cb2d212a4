' Shows charge statistics in a user control, with two queries. The first lists one summary row per
' charge. The second lists per-product charge details and can also filter by product group. Both
' filter by a day range, an optional operator and a member number or name fragment. Load opens the
' shared CALNELIA.OleConn, sets every date picker to today and fills the operator combos, and
' Disposed closes the connection again. Each query button zeroes its total text boxes before
' calling its load method, which clears its grid, copies each returned row into it and adds that
' row's amounts onto the totals. A third button writes the detail grid to a file when the
' CALNELIA.gongnenquanxian check passes.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridViewCellStyle
Imports CallaFen
Imports Microsoft.Office.Interop
Imports System.Data
Imports MySql.Data.Types
Imports MySql.Data

Partial Public Class AddFondsStat
    Inherits System.Windows.Forms.UserControl

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The connection opened in Load is closed when the control is disposed.
        If CALNELIA.OleConn.State = ConnectionState.Open Then

            CALNELIA.OleConn.Close()
        End If
    End Sub


    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Open only when closed, because opening an already open connection throws.
        If CALNELIA.OleConn.State = ConnectionState.Closed Then
            CALNELIA.OleConn.Open()
        End If
        StarData.Value = Now
        EndData.Value = Now


        DateTimeInput10.Value = Now
        DateTimeInput9.Value = Now

        DateTimeInput12.Value = Now
        DateTimeInput11.Value = Now
        CALNELIA.ADMIN_GRADE(OPERATOR_ID)
        ' The blank entry at index 0 lets the user clear the operator filter, because an empty
        ' combo text skips the OPERATOR_ID condition in both queries.
        OPERATOR_ID.Items.Insert(0, "")
        OPERATOR_ID.Text = ""
        CALNELIA.ADMIN_GRADE(ComboBoxEx5)
        ComboBoxEx5.Items.Insert(0, "")
        ComboBoxEx5.Text = ""
        CALNELIA.ADMIN_GRADE(ComboBoxEx7)
        ComboBoxEx7.Items.Insert(0, "")
        ComboBoxEx7.Text = ""
        Me.CreateServerClassList1()
        Me.CreateServerClassList2()

    End Sub


    Public Sub LoadVwSumList()
        Dim str As String
        Dim row2 As DataGridViewRow

        Dim Vwdt As New DataTable
        ' Compares whole days, so the time of day is ignored. DateDiff('d', CHARGE_DATETIME, end)
        ' >= 0 keeps charges on or before the EndData day, and DateDiff('d', CHARGE_DATETIME,
        ' start) <= 0 keeps those on or after the StarData day.
        str = " DateDiff('d',CHARGE_DATETIME,#" + EndData.Value.ToShortDateString + "#)>=0  and  DateDiff('d',CHARGE_DATETIME,#" + StarData.Value.ToShortDateString + "#)<=0"

        If OPERATOR_ID.Text <> "" Then

            ' Doubling single quotes keeps the typed text inside the SQL string literal.
            str += " and  OPERATOR_ID='" + OPERATOR_ID.Text.Replace("'", "''") + "'"

        End If

        ' An empty search box gives LIKE '%%', so the member condition accepts every name and
        ' number in the date range.
        str += "and (MEMBER.MEMBER_NO like'%" + shangping_text1.Text.Replace("'", "''") + "%'or MEMBER_NAME like'%" + shangping_text1.Text.Replace("'", "''") + "%')"

        Vwdt = mydb.Find("", str, "")
        DataGridViewX1.Rows.Clear()

        For i As Integer = 0 To Vwdt.Rows.Count - 1

            DataGridViewX1.Rows.Add()
            Dim obj As DataGridViewRow
            obj = DataGridViewX1.Rows(i)
            obj.Cells(0).Value = Vwdt.Rows(i)("CHARGE_HISTORY_NO").ToString

            obj.Cells(1).Value = Vwdt.Rows(i)("CHARGE_DATETIME").ToString
            obj.Cells(2).Value = Vwdt.Rows(i)("MEMBER.MEMBER_NO").ToString

            obj.Cells(3).Value = Vwdt.Rows(i)("MEMBER_NAME").ToString
            obj.Cells(4).Value = Vwdt.Rows(i)("CHARGE_NUM").ToString

            obj.Cells(5).Value = Vwdt.Rows(i)("Package_amount").ToString

            obj.Cells(6).Value = Vwdt.Rows(i)("Owe_Money").ToString

            obj.Cells(7).Value = Vwdt.Rows(i)("BONUS").ToString
            obj.Cells(8).Value = Vwdt.Rows(i)("LEAVING_DEAL_TIMES").ToString
            obj.Cells(9).Value = Vwdt.Rows(i)("Payment_of_arrears").ToString
            obj.Cells(10).Value = Vwdt.Rows(i)("SHISHOU_MONEY").ToString

            obj.Cells(11).Value = Vwdt.Rows(i)("COMMENT").ToString
            obj.Cells(12).Value = Vwdt.Rows(i)("OPERATOR_ID").ToString

            ' With Option Strict off, adding a numeric field to text that holds a number gives a
            ' numeric sum. For example, "0" plus 100 gives 100, and then plus 50 gives 150. The
            ' totals therefore depend on ButtonX4 setting them to 0 before this method runs, or
            ' they would build on the previous result.
            CHARGE_NUM.Text += Vwdt.Rows(i)("CHARGE_NUM")
            BONUS1.Text += Vwdt.Rows(i)("BONUS")
            LEAVING_DEAL_TIMES.Text += Vwdt.Rows(i)("LEAVING_DEAL_TIMES")
            SHISHOU_MONEY.Text += Vwdt.Rows(i)("SHISHOU_MONEY")

            ' A DBNull field's ToString is empty, so that row adds nothing and the total text is
            ' only re-parsed through CDbl.
            If Vwdt.Rows(i)("Owe_Money").ToString <> "" Then
                qiankuan.Text += Vwdt.Rows(i)("Owe_Money")
            Else
                qiankuan.Text = CDbl(qiankuan.Text) + 0
            End If
            If Vwdt.Rows(i)("Payment_of_arrears").ToString <> "" Then
                TextBoxX9.Text += Vwdt.Rows(i)("Payment_of_arrears")
            Else
                TextBoxX9.Text = CDbl(TextBoxX9.Text) + 0
            End If
            If Vwdt.Rows(i)("Package_amount").ToString <> "" Then
                zongtaocan.Text += Vwdt.Rows(i)("Package_amount")
            Else
                zongtaocan.Text = CDbl(zongtaocan.Text) + 0
            End If

        Next
        Vwdt = Nothing

        row2 = Nothing

    End Sub


    Public Sub mingxi()
        Dim str As String
        Dim row2 As DataGridViewRow

        Dim Vwdt As New DataTable
        ' DateTimeInput9 is the upper bound and DateTimeInput10 the lower bound, with the same
        ' whole-day comparison as in LoadVwSumList.
        str = " DateDiff('d',CHARGE_DATETIME,#" + DateTimeInput9.Value.ToShortDateString + "#)>=0  and  DateDiff('d',CHARGE_DATETIME,#" + DateTimeInput10.Value.ToShortDateString + "#)<=0"

        If ComboBoxEx5.Text <> "" Then

            str += " and  OPERATOR_ID='" + ComboBoxEx5.Text.Replace("'", "''") + "'"

        End If

        str += "and (MEMBER.MEMBER_NO like'%" + TextBoxX8.Text.Replace("'", "''") + "%'or MEMBER_NAME like'%" + TextBoxX8.Text.Replace("'", "''") + "%')"

        ' Choosing the all-categories entry leaves out the GROUP_NAME condition. Any other
        ' selected group name is matched exactly.
        If PRODUCT_GROUP_ID2.SelectedItem.ToString = "全部类别" Then

        Else
            str += "and GROUP_NAME='" + PRODUCT_GROUP_ID2.SelectedItem.ToString.Replace("'", "''") + "'"

        End If

        Vwdt = mybb.Find("", str, "")
        DataGridViewX3.Rows.Clear()

        For i As Integer = 0 To Vwdt.Rows.Count - 1

            DataGridViewX3.Rows.Add()
            Dim obj As DataGridViewRow
            obj = DataGridViewX3.Rows(i)

            obj.Cells(0).Value = Vwdt.Rows(i)("CHARGE_HISTORY_NO").ToString
            obj.Cells(1).Value = Vwdt.Rows(i)("CHARGE_DATETIME").ToString
            obj.Cells(2).Value = Vwdt.Rows(i)("MEMBER_NO").ToString
            obj.Cells(3).Value = Vwdt.Rows(i)("MEMBER_NAME").ToString
            obj.Cells(4).Value = Vwdt.Rows(i)("PRODUCT_NO").ToString
            obj.Cells(5).Value = Vwdt.Rows(i)("GROUP_NAME").ToString
            obj.Cells(6).Value = Vwdt.Rows(i)("PRODUCT_NAME").ToString
            obj.Cells(7).Value = Vwdt.Rows(i)("DEAL_TIMES_Money").ToString
            obj.Cells(8).Value = Vwdt.Rows(i)("Charge_package").ToString
            obj.Cells(9).Value = Vwdt.Rows(i)("Owe_Money").ToString
            ' Column 10 is filled only for the two classifications where card balance is converted
            ' to service. For every other row it stays empty.
            If Vwdt.Rows(i)("Recharge_classification").ToString = "按套餐(卡内金额转服务)" Or Vwdt.Rows(i)("Recharge_classification").ToString = "按单项(卡内金额转服务)" Then
                obj.Cells(10).Value = Vwdt.Rows(i)("DEAL_TIMES_Money").ToString
            End If
            obj.Cells(11).Value = Vwdt.Rows(i)("LEAVING_DEAL_TIMES").ToString
            obj.Cells(12).Value = Vwdt.Rows(i)("GUIDE_NAME").ToString
            obj.Cells(13).Value = Vwdt.Rows(i)("Recharge_classification").ToString
            obj.Cells(14).Value = Vwdt.Rows(i)("COMMENT").ToString
            obj.Cells(15).Value = Vwdt.Rows(i)("OPERATOR_ID").ToString

            ' These two totals add up every row without an empty check. The totals below skip
            ' empty values as in LoadVwSumList.
            TextBoxX12.Text += Vwdt.Rows(i)("DEAL_TIMES_Money")
            TextBoxX11.Text += Vwdt.Rows(i)("LEAVING_DEAL_TIMES")

            If Vwdt.Rows(i)("Owe_Money").ToString <> "" Then
                TextBoxX10.Text += Vwdt.Rows(i)("Owe_Money")
            Else
                TextBoxX10.Text = CDbl(TextBoxX10.Text) + 0
            End If
            If Vwdt.Rows(i)("Charge_package").ToString <> "" Then
                taocan.Text += Vwdt.Rows(i)("Charge_package")
            Else
                taocan.Text = CDbl(taocan.Text) + 0
            End If

            ' zhuanfuwu adds up DEAL_TIMES_Money only for the same two classifications that fill
            ' column 10, so it equals the sum of that column.
            If Vwdt.Rows(i)("Recharge_classification").ToString = "按套餐(卡内金额转服务)" Or Vwdt.Rows(i)("Recharge_classification").ToString = "按单项(卡内金额转服务)" Then

                zhuanfuwu.Text += Vwdt.Rows(i)("DEAL_TIMES_Money")
            Else
                zhuanfuwu.Text = CDbl(zhuanfuwu.Text) + 0
            End If

        Next
        ' Adds the number of detail rows to the count box. After ButtonX12 has zeroed it, a query
        ' returning 12 rows shows 12.
        TextBoxX7.Text = CDbl(TextBoxX7.Text) + DataGridViewX3.Rows.Count
        Vwdt = Nothing

        row2 = Nothing

    End Sub

    Private Sub ButtonX4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Zeroing the totals first is needed because LoadVwSumList adds onto whatever these boxes
        ' already contain.
        CHARGE_NUM.Text = 0
        BONUS1.Text = 0
        LEAVING_DEAL_TIMES.Text = 0
        SHISHOU_MONEY.Text = 0
        qiankuan.Text = 0
        TextBoxX9.Text = 0
        zongtaocan.Text = 0
        LoadVwSumList()
    End Sub

    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        ' Resets the detail totals and the row count, which mingxi adds onto.
        TextBoxX12.Text = 0
        TextBoxX10.Text = 0
        TextBoxX11.Text = 0
        TextBoxX7.Text = 0
        taocan.Text = 0
        zhuanfuwu.Text = 0
        mingxi()
    End Sub

    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        Dim fileName As String

        ' Export goes ahead only when CALNELIA.gongnenquanxian returns true for the "SUJUDAOCHU"
        ' key. Otherwise an information box refuses the action.
        If CALNELIA.gongnenquanxian("SUJUDAOCHU") Then
            fileName = ""
            ' The suggested file name ends with today's year, month and day, taken from Now.
            SaveFileDialog1.FileName = "会员服务充值明细_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fileName = Me.SaveFileDialog1.FileName
                ' Exports the detail grid DataGridViewX3, not the summary grid. Cancelling the
                ' dialog writes nothing.
                CALNELIA.DataToExecl(DataGridViewX3, fileName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub

End Class
