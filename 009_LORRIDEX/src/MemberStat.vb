' Lets a user filter member records by any mix of exact-match text fields and optional numeric
' ranges, shows the matches in a grid with summed totals, and exports the grid to a file. The Load
' handler opens the shared OleDb connection and the Disposed handler closes it, and searches
' through mydb run in between. ButtonX1 zeroes the four total boxes and then calls LoadVwList,
' which builds a condition string, queries View_Member through mydb, fills the grid and adds each
' row's amounts into the totals. The two CheckedChanged handlers only show or hide the range
' inputs; whether a range filters depends on the checkbox state that LoadVwList reads.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Data
Public Class MemberStat
    ''' <summary>
    ''' Every search goes through this object over View_Member, using the same connection object
    ''' that Load opens and Disposed closes.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "View_Member")

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Close is called only when the connection is open, and since the connection object is
        ' shared beyond this form, whatever uses it next finds it closed.
        If MK.OleConn.State = ConnectionState.Open Then MK.OleConn.Close()
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opening only when Closed reuses a connection that is already open, because calling Open
        ' on an open OleDbConnection throws.
        If MK.OleConn.State = ConnectionState.Closed Then MK.OleConn.Open()

        MK.Load_MEMBER_GRADE(MEMBER_GRADE_ID)
        ' The blank first entry lets the user clear the grade filter, because an empty Text makes
        ' LoadVwList skip the GRADE_Name clause.
        MEMBER_GRADE_ID.Items.Insert(0, "")
        MEMBER_GRADE_ID.Text = ""

    End Sub
    ''' <summary>
    ''' Each non-empty text box adds a column='value' clause, and the clauses are joined with " and
    ''' ". The totals are added onto the boxes' existing text, so the caller must zero them first,
    ''' as ButtonX1 does.
    ''' </summary>
    Sub LoadVwList()
        Dim vwdt As New DataTable
        Dim rownum As Integer
        Dim vwdr As DataGridViewRow

        Dim searchkye As String = ""
        ' Replace doubles each single quote, so input a'b becomes 'a''b' and stays one string
        ' literal in the condition.
        If MEMBER_NO.Text <> "" Then
            If searchkye <> "" Then
                searchkye = searchkye & " and  MEMBER_NO='" & MEMBER_NO.Text.Replace("'", "''") & "'  "
            Else
                searchkye = searchkye & "   MEMBER_NO='" & MEMBER_NO.Text.Replace("'", "''") & "'  "
            End If
        End If
        If MEMBER_NAME.Text <> "" Then
            ' The Trim test tells whether an earlier clause exists and needs " and " before this
            ' one: MEMBER_NO A01 plus name X gives "MEMBER_NO='A01'  and  MEMBER_NAME='X'".
            If Trim(searchkye) <> "" Then
                searchkye = searchkye & " and  MEMBER_NAME='" & MEMBER_NAME.Text.Replace("'", "''") & "'  "
            Else
                searchkye = searchkye & "   MEMBER_NAME='" & MEMBER_NAME.Text.Replace("'", "''") & "'  "
            End If
        End If
        ' The combo box's display text is compared with GRADE_Name, so the grade is matched by
        ' name.
        If MEMBER_GRADE_ID.Text <> "" Then
            If Trim(searchkye) <> "" Then
                searchkye = searchkye & " and  GRADE_Name='" & MEMBER_GRADE_ID.Text.Replace("'", "''") & "'  "
            Else
                searchkye = searchkye & "   GRADE_Name='" & MEMBER_GRADE_ID.Text.Replace("'", "''") & "'  "
            End If
        End If
        If MOBILE_NO.Text <> "" Then
            If Trim(searchkye) <> "" Then
                searchkye = searchkye & " and  MOBILE_NO='" & MOBILE_NO.Text.Replace("'", "''") & "'  "
            Else
                searchkye = searchkye & "   MOBILE_NO='" & MOBILE_NO.Text.Replace("'", "''") & "'  "
            End If
        End If
        If IDENTITY_NO.Text <> "" Then
            If Trim(searchkye) <> "" Then
                searchkye = searchkye & " and  IDENTITY_NO='" & IDENTITY_NO.Text.Replace("'", "''") & "'  "
            Else
                searchkye = searchkye & "   IDENTITY_NO='" & IDENTITY_NO.Text.Replace("'", "''") & "'  "
            End If
        End If
        If ADDRESS.Text <> "" Then
            If Trim(searchkye) <> "" Then
                searchkye = searchkye & " and  ADDRESS='" & ADDRESS.Text.Replace("'", "''") & "'  "
            Else
                searchkye = searchkye & "   ADDRESS='" & ADDRESS.Text.Replace("'", "''") & "'  "
            End If
        End If
        If COMPANY.Text <> "" Then
            If Trim(searchkye) <> "" Then
                searchkye = searchkye & " and  COMPANY='" & COMPANY.Text.Replace("'", "''") & "'  "
            Else
                searchkye = searchkye & "   COMPANY='" & COMPANY.Text.Replace("'", "''") & "'  "
            End If
        End If
        If COMMENT.Text <> "" Then
            If Trim(searchkye) <> "" Then
                searchkye = searchkye & " and  COMMENT='" & COMMENT.Text.Replace("'", "''") & "'  "
            Else
                searchkye = searchkye & "   COMMENT='" & COMMENT.Text.Replace("'", "''") & "'  "
            End If
        End If
        ' Both ends are inclusive: Input1 5 and Input2 20 keep BONUS from 5 through 20, and a
        ' lower bound above the upper one matches no row.
        If CheckBox3.Checked = True Then
            If Trim(searchkye) <> "" Then
                searchkye = searchkye & " and  BONUS>=" & Input1.Value & " and  BONUS<=" & Input2.Value & ""
            Else
                searchkye = searchkye & " BONUS>=" & Input1.Value & " and BONUS<=" & Input2.Value & "  "
            End If
        End If

        If CheckBox2.Checked = True Then
            If Trim(searchkye) <> "" Then
                searchkye = searchkye & " and  BALANCE>=" & BALANCE_NUM.Value & " and BALANCE<=" & EndBALANCE_NUM.Value & " "
            Else
                searchkye = searchkye & "  BALANCE>=" & BALANCE_NUM.Value & " and BALANCE<=" & EndBALANCE_NUM.Value & "  "
            End If
        End If

        ' The two comparisons with 0 keep members whose Owe_Money is nonzero, whether positive or
        ' negative.
        If CheckBox1.Checked = True Then
            If Trim(searchkye) <> "" Then
                searchkye = searchkye & " and ( Owe_Money< " & 0 & " or Owe_Money> " & 0 & " )"
            Else
                searchkye = searchkye & "  ( Owe_Money< " & 0 & " or Owe_Money> " & 0 & " )"
            End If
        End If
        ' The assembled condition is passed as the second argument, and it is an empty string when
        ' no filter is set.
        vwdt = mydb.Find("", searchkye, "")

        ' Clearing first makes the grid show only this search, and it keeps each grid row index
        ' equal to its DataTable row index, which the Rows(rownum) lookup below relies on.
        DataGridViewX1.Rows.Clear()
        For rownum = 0 To vwdt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            vwdr = DataGridViewX1.Rows(rownum)
            ' These cell indexes follow the grid's column order, so adding or moving a grid column
            ' means renumbering every assignment here.
            vwdr.Cells(0).Value = vwdt.Rows(rownum).Item("MEMBER_NO").ToString
            vwdr.Cells(1).Value = vwdt.Rows(rownum).Item("GRADE_Name").ToString
            vwdr.Cells(2).Value = vwdt.Rows(rownum).Item("MEMBER_NAME").ToString
            vwdr.Cells(3).Value = vwdt.Rows(rownum).Item("BALANCE").ToString
            vwdr.Cells(4).Value = vwdt.Rows(rownum).Item("Owe_Money").ToString
            vwdr.Cells(5).Value = vwdt.Rows(rownum).Item("LEAVING_DEAL_TIMES").ToString
            vwdr.Cells(6).Value = vwdt.Rows(rownum).Item("BONUS").ToString
            vwdr.Cells(7).Value = vwdt.Rows(rownum).Item("SEXName").ToString
            vwdr.Cells(8).Value = vwdt.Rows(rownum).Item("TEL").ToString '固定电话
            vwdr.Cells(9).Value = vwdt.Rows(rownum).Item("MOBILE_NO").ToString '手机
            vwdr.Cells(10).Value = vwdt.Rows(rownum).Item("EMAIL").ToString '邮件地址
            vwdr.Cells(11).Value = vwdt.Rows(rownum).Item("IDENTITY_NO").ToString
            vwdr.Cells(12).Value = vwdt.Rows(rownum).Item("QQ").ToString
            ' A Calendar_Judgment of "0" or empty shows BIRTHDAY_YEAR as a short date, which must
            ' then convert with CDate, or an empty cell when BIRTHDAY_YEAR is null. Any other value
            ' shows the Lunar_Calendar text as stored.
            If vwdt.Rows(rownum).Item("Calendar_Judgment").ToString = "0" Or vwdt.Rows(rownum).Item("Calendar_Judgment").ToString = "" Then
                vwdr.Cells(13).Value = If(IsDBNull(vwdt.Rows(rownum).Item("BIRTHDAY_YEAR")), "", CDate(vwdt.Rows(rownum).Item("BIRTHDAY_YEAR")).ToShortDateString)
            Else
                vwdr.Cells(13).Value = vwdt.Rows(rownum).Item("Lunar_Calendar").ToString
            End If
            vwdr.Cells(14).Value = vwdt.Rows(rownum).Item("ADDRESS").ToString
            vwdr.Cells(15).Value = vwdt.Rows(rownum).Item("COMPANY").ToString
            vwdr.Cells(16).Value = vwdt.Rows(rownum).Item("CUSTOM_C1").ToString
            vwdr.Cells(17).Value = vwdt.Rows(rownum).Item("CUSTOM_C2").ToString
            vwdr.Cells(18).Value = vwdt.Rows(rownum).Item("CUSTOM_C3").ToString
            vwdr.Cells(19).Value = vwdt.Rows(rownum).Item("CUSTOM_C4").ToString
            vwdr.Cells(20).Value = vwdt.Rows(rownum).Item("COMMENT").ToString
            vwdr.Cells(21).Value = vwdt.Rows(rownum).Item("REG_DATE").ToString
            vwdr.Cells(22).Value = vwdt.Rows(rownum).Item("VALIDITY_DATE").ToString
            ' A null field gives "" from ToString, so it is skipped and not added. The sum relies
            ' on VB late binding to add numbers: text "0" + 150 gives 150, then 150 + 30 gives
            ' 180.
            If vwdt.Rows(rownum).Item("BALANCE").ToString <> "" Then
                KA_MONEY.Text = KA_MONEY.Text + vwdt.Rows(rownum).Item("BALANCE") '卡内总金额
            End If
            If vwdt.Rows(rownum).Item("Owe_Money").ToString <> "" Then
                QIAN_MONEY.Text = QIAN_MONEY.Text + vwdt.Rows(rownum).Item("Owe_Money") '欠款总金额
            End If
            If vwdt.Rows(rownum).Item("LEAVING_DEAL_TIMES").ToString <> "" Then
                TextBoxX1.Text = TextBoxX1.Text + vwdt.Rows(rownum).Item("LEAVING_DEAL_TIMES") '卡内总次数
            End If
            If vwdt.Rows(rownum).Item("BONUS").ToString <> "" Then
                TextBoxX2.Text = TextBoxX2.Text + vwdt.Rows(rownum).Item("BONUS") '会员总积分
            End If
        Next
        ' The count comes from the grid rows that were just added.
        RecordNum.Text = "本次搜索到会员记录：" & DataGridViewX1.Rows.Count & "条。"
#Region "内存释放"
        vwdt = Nothing
        vwdr = Nothing
#End Region
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The totals are zeroed first because LoadVwList adds onto whatever the boxes hold, so a
        ' second search would otherwise add to the first search's sums.
        KA_MONEY.Text = 0
        QIAN_MONEY.Text = 0
        TextBoxX1.Text = 0
        TextBoxX2.Text = 0
        LoadVwList()

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' When this check on "SUJUDAOCHU" returns False, only the message below is shown and
        ' nothing is exported.
        If MK.gongnenquanxian("SUJUDAOCHU") Then '数据导出
            Dim ExcelFilePath As String
            ExcelFilePath = ""

            ' The default name uses the current year, month and day as plain integers, with no
            ' zero padding.
            SaveFileDialog1.FileName = "会员统计_" & Year(Now()) & "年" & Month(Now) & "月" & Microsoft.VisualBasic.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ExcelFilePath = SaveFileDialog1.FileName
                ' The export writes the grid as it now stands, so it reflects the last search, and
                ' cancelling the dialog skips the export.
                MK.DataToExecl(DataGridViewX1, ExcelFilePath)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Indeterminate leaves visibility unchanged. Hiding the inputs does not drop the range,
        ' because LoadVwList filters on CheckBox2.Checked and not on visibility.
        Select Case CheckBox2.CheckState
            Case CheckState.Checked
                Label15.Visible = True
                BALANCE_NUM.Visible = True
                Label16.Visible = True
                EndBALANCE_NUM.Visible = True
            Case CheckState.Unchecked
                Label15.Visible = False
                BALANCE_NUM.Visible = False
                Label16.Visible = False
                EndBALANCE_NUM.Visible = False
            Case CheckState.Indeterminate
        End Select
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' The bonus range inputs work like the balance ones: the Checked state shows them, the
        ' Unchecked state hides them, and LoadVwList reads CheckBox3.Checked.
        Select Case CheckBox3.CheckState
            Case CheckState.Checked
                Label17.Visible = True
                Input1.Visible = True
                Label13.Visible = True
                Input2.Visible = True
            Case CheckState.Unchecked
                Label17.Visible = False
                Input1.Visible = False
                Label13.Visible = False
                Input2.Visible = False
            Case CheckState.Indeterminate
        End Select
    End Sub

End Class
