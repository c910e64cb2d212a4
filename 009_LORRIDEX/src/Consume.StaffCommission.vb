' Settles the staff-commission and discount side of a sale on the Consume control. Commission rows
' gathered in the commission form's grid are written to Service_Commission under the current form
' number. Staff for a product line are chosen through a picker dialog, whose selection events
' write into the row saved when its cell was clicked, so that click must come first. A password
' dialog decides whether the fixed-discount box is editable, and each accepted edit recomputes the
' paid, discount and bonus amounts. One permission check switches the return-related controls on
' or off together.
Imports System.Windows.Forms
Imports LORRIDEX.Util
Imports MySql.Data
Imports System.IO.Ports
Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Writes one Service_Commission record for each row of the commission form's grid, all under
    ''' CurrFormNo and typed as manual commission; an empty grid writes nothing. CurrMember must
    ''' already be set. The grid is then emptied, so the next payment pays none of them again.
    ''' </summary>
    Public Sub YGSGTC()
        ' The local ticheng writes records to the table, while Me.ticheng is the commission form
        ' whose grid supplies the rows.
        Dim ticheng As New CallaFen.CallaFen(CALNELIA.OleConn, "Service_Commission")

        Dim A1 As Integer = 0

        For A1 = 0 To Me.ticheng.DataGridViewX1.Rows.Count - 1

            Dim Ha As New Hashtable

            Ha.Add("CHARGE_HISTORY_NO", CurrFormNo)
            Ha.Add("Service_No", Me.Service_No2.Text)
            Ha.Add("Staff_ID", Me.ticheng.DataGridViewX1.Item(0, A1).Value) '员工ID
            Ha.Add("GUIDE_NAME", Me.ticheng.DataGridViewX1.Item(1, A1).Value) '员工姓名
            Ha.Add("GUIDE_NO", Me.ticheng.DataGridViewX1.Item(2, A1).Value) '员工编号
            Ha.Add("Total_Amount", Me.ticheng.DataGridViewX1.Item(3, A1).Value) '消费金额
            ' Column 5 holds the commission class and decides how column 4 is stored. A value of 5
            ' becomes "5%" for 按比例 and 分阶段提成, and "固定提成：5%" for the fixed-plus-staged class. It
            ' stays plain 5 for 按金额 or any other class.
            If Me.ticheng.DataGridViewX1.Item(5, A1).Value = "按比例" Then
                Ha.Add("Commission_percentage", Me.ticheng.DataGridViewX1.Item(4, A1).Value.ToString + "%") '提成比例
            ElseIf Me.ticheng.DataGridViewX1.Item(5, A1).Value = "按金额" Then
                Ha.Add("Commission_percentage", Me.ticheng.DataGridViewX1.Item(4, A1).Value) '提成比例
            ElseIf Me.ticheng.DataGridViewX1.Item(5, A1).Value = "分阶段提成" Then
                Ha.Add("Commission_percentage", Me.ticheng.DataGridViewX1.Item(4, A1).Value.ToString + "%") '提成比例

            ElseIf Me.ticheng.DataGridViewX1.Item(5, A1).Value = "固定提成+超出部分按阶段提成" Then
                Ha.Add("Commission_percentage", "固定提成：" + Me.ticheng.DataGridViewX1.Item(4, A1).Value.ToString + "%") '提成比例
            Else
                Ha.Add("Commission_percentage", Me.ticheng.DataGridViewX1.Item(4, A1).Value) '提成比例

            End If

            Ha.Add("Service_Amount", Me.ticheng.DataGridViewX1.Item(6, A1).Value) '提成金额
            Ha.Add("Classification ", Me.ticheng.DataGridViewX1.Item(5, A1).Value) '提成分类
            Ha.Add("COMMENT", Me.ticheng.DataGridViewX1.Item(7, A1).Value) '备注
            Ha.Add("Service_DATETIME", Now.ToString) '时间
            Ha.Add("MEMBER_NAME", CurrMember("MEMBER_NAME")) '会员姓名
            Ha.Add("MEMBER_ID", CurrMember("MEMBER_ID")) '会员ID
            Ha.Add("Commission_Type", "手工结算提成")
            Ha.Add("OPERATOR_ID", Me.Tag("ADMIN_ID")) '操作人ID
            ' A fresh Hashtable per row keeps Add from failing on keys already added for an
            ' earlier row.
            ticheng.Add(Ha)
        Next
        Me.ticheng.DataGridViewX1.Rows.Clear()

    End Sub

    'Event
    Private Sub DataGridViewX2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX2.CellContentClick
        ' shopColumn holds the clicked column and shopRow the row; both are kept as strings and
        ' compared as numbers.
        shopColumn = e.ColumnIndex
        shopRow = e.RowIndex

        ' Header cells report row -1, so only column 8 of a data row opens the picker, in
        ' by-product mode.
        If shopColumn = 8 And shopRow <> -1 Then

            Me.myyuangong.TextBoxX1.Text = "按商品"  '给选择窗体传送信息
            Me.myyuangong.ShowDialog()
        End If
    End Sub

    'Event 员工选择时的确定按钮 ====按商品标准

    Private Sub myyuangong_Selectxiaofei(ByVal guideNames As String, ByVal guideIds As String) Handles myyuangong.Selectxiaofei

        If shopColumn = 8 And shopRow <> -1 Then  '此if语句增设的目的是为了禁止所有其他格式的双击

            Dim Iix As Integer = 0
            Dim Icc As Integer = Me.DataGridViewX2.Rows.Count

            ' The row saved at click time decides where the chosen staff go: names into column 7
            ' and IDs into column 12.
            Dim Iiz As Integer = Val(shopRow)
            Me.DataGridViewX2.Item(7, Iiz).Value = guideNames '获取人员信息 
            Me.DataGridViewX2.Item(12, Iiz).Value = guideIds

        End If
    End Sub

    'Event 员工选择时的确定按钮 ====按单标准
    Private Sub myyuangong_Selectxiaofeidan(ByVal Product As System.Data.DataRow) Handles myyuangong.Selectxiaofeidan

        If shopColumn = 8 And shopRow <> -1 Then

            Dim Iix As Integer = 0
            Dim Icc As Integer = Me.DataGridViewX2.Rows.Count
            Dim Iiz As Integer = Val(shopRow)
            ' Fills the same cells as the by-product handler, but from a single selected staff
            ' record.
            Me.DataGridViewX2.Item(7, Iiz).Value = Product("GUIDE_NAME") '获取人员信息 
            Me.DataGridViewX2.Item(12, Iiz).Value = Product("GUIDE_ID")

        End If
    End Sub

    Private Sub Label91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label91.Click
        ' Clearing the entry box makes every unlock ask for the password again.
        Me.xiugaimi1.TextBoxX1.Text = ""
        Me.xiugaimi1.TextBoxX1.Focus()
        Me.xiugaimi1.ShowDialog() '调用密码
    End Sub

    Private Sub xiugaimi1_xiugaimima1(ByVal Passwordxg As String) Handles xiugaimi1.xiugaimima1
        ' Only the reply YES unlocks the discount box, and any other reply locks it again.
        If Passwordxg = "YES" Then
            Me.gudingzhekou.ReadOnly = False

        Else
            Me.gudingzhekou.ReadOnly = True

        End If
    End Sub

    Private Sub gudingzhekou_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gudingzhekou.TextChanged
        ' Tag holds the last accepted rate, so bad text is put back to it. Writing Text here
        ' raises TextChanged again on the restored value.
        If Not IsNumeric(sender.Text) Then
            sender.Text = sender.Tag
        End If
        If sender.Text.Trim <> "" Then
            ' Rates above 1 are refused, so 1 means full price, and an empty box recalculates
            ' nothing.
            If sender.Text > 1 Then
                sender.Text = sender.Tag
                Exit Sub
            End If
            sender.Tag = CDbl(sender.Text)
            ' For example, an amount due of 200 at rate 0.85 gives paid 170, and the next line
            ' then gives a discount of 30.
            SHISHOU_MONEY1.Text = Math.Round(YINGSHOU_MONEY1.Text * gudingzhekou.Text.Trim, 2)
            YOUHUI_MONEY1.Text = YINGSHOU_MONEY1.Text - SHISHOU_MONEY1.Text

            If Convert.ToString(SysInfo("BONUS_RATIO")) <> "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then
                ' CInt rounds halves to even, so 170 paid with a BONUS_RATIO of 20 gives 8 points,
                ' not 9.
                GET_BONUS1.Text = CInt(SHISHOU_MONEY1.Text / SysInfo("BONUS_RATIO"))
            Else
                GET_BONUS1.Text = 0
            End If
            zhekuoje = 1
        End If

    End Sub


    Public Sub jieduanxuanxian()


        ' The tishi notice shows only while the seven controls are disabled.
        If CALNELIA.gongnenquanxian("TUIHUANHUO") Then
            Me.tishi.Visible = False
            Me.ButtonX23.Enabled = True
            Me.ButtonX22.Enabled = True
            Me.ButtonX21.Enabled = True
            Me.ButtonX16.Enabled = True
            Me.Choose_returned.Enabled = True
            Me.Returned_Enter.Enabled = True
            Me.Delete_Enter.Enabled = True

        Else
            Me.tishi.Visible = True
            Me.ButtonX23.Enabled = False
            Me.ButtonX22.Enabled = False
            Me.ButtonX21.Enabled = False
            Me.ButtonX16.Enabled = False
            Me.Choose_returned.Enabled = False
            Me.Returned_Enter.Enabled = False
            Me.Delete_Enter.Enabled = False

        End If
    End Sub



End Class
