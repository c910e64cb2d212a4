' Turns rows of three grids into receipt-style text blocks, prints a recharge receipt, and
' switches controls by a permission check. The three text functions read fixed cell positions
' (name, item, price, count) and wrap item text by character count, at 15 or 14 characters. The
' PrintPage handler does not call them; it prints msmmsg framed by fixed headings and shop details
' from SysInfo. jieduanxuanxian shows or hides the same group of controls in both branches.
Imports CallaFen.sqlbangding
Imports CallaFen

Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' For each row of DataGridViewX3, writes cell 0 with cell 2 in brackets, then cell 1 with cell
    ''' 3 as a unit price, then cell 4 as a count. Len counts characters, not print width, so a
    ''' Chinese character counts as one.
    ''' </summary>
    Function TAOCANIEN_DEAL() As String
        Dim iCount As Integer = Me.DataGridViewX3.Rows.Count()
        Dim dgr As DataGridViewRow
        Dim str As String = ""
        Dim length As Integer
        For Each dgr In Me.DataGridViewX3.Rows

            length = Len(dgr.Cells(1).Value & "(单价：" & dgr.Cells(3).Value & "元)")
            ' If the item-and-price text is 15 characters or fewer, it stays on one line with the
            ' count after it.
            If length <= 15 Then
                str = str & dgr.Cells(0).Value & "(所属套餐：" & dgr.Cells(2).Value & ")" & vbCrLf & dgr.Cells(1).Value & "(单价：" & dgr.Cells(3).Value & "元)" & "            " & dgr.Cells(4).Value & "次" & vbCrLf
            Else
                ' A 20-character text is split into characters 1–15 on one line and 16–20 on the
                ' next. The length Len − 15 takes exactly the remainder, and the count follows
                ' that second line.
                str = str & dgr.Cells(0).Value & "(所属套餐：" & dgr.Cells(2).Value & ")" & vbCrLf & Mid((dgr.Cells(1).Value & "(单价：" & dgr.Cells(3).Value & "元)"), 1, 15) & vbCrLf & Mid((dgr.Cells(1).Value & "(单价：" & dgr.Cells(3).Value & "元)"), 16, Len(dgr.Cells(1).Value & "(单价：" & dgr.Cells(3).Value & "元)") - 15) & "             " & dgr.Cells(4).Value & "次" & vbCrLf
            End If

        Next
        TAOCANIEN_DEAL = str

    End Function


    ''' <summary>
    ''' Formats DataGridViewX6 rows three ways, using the lengths of cell 0 and cell 1. Cells 2 and
    ''' 3 always go on their own line as amount and count.
    ''' </summary>
    Function ZONGSONG_DEAL() As String

        Dim iCount As Integer = Me.DataGridViewX6.Rows.Count()
        Dim dgr As DataGridViewRow
        Dim str As String = ""
        For Each dgr In Me.DataGridViewX6.Rows
            ' Cell 0 and cell 1 share a line only when their lengths add up to 15 or less. For
            ' example, lengths 6 and 12 give 18, so that row moves to the next test.
            If (Len(dgr.Cells(0).Value.ToString) + Len(dgr.Cells(1).Value)) <= 15 Then
                str = str & dgr.Cells(0).Value & "  " & dgr.Cells(1).Value & vbCrLf & "  " & dgr.Cells(2).Value & "元  " & dgr.Cells(3).Value & "次" & vbCrLf
            ElseIf Len(dgr.Cells(1).Value) <= 15 Then
                str = str & dgr.Cells(0).Value & vbCrLf & "  " & dgr.Cells(1).Value & vbCrLf & "   " & dgr.Cells(2).Value & "元   " & dgr.Cells(3).Value & "次" & vbCrLf
            Else
                ' Otherwise cell 1 is split after character 15, and the rest goes on its own line.
                str = str & dgr.Cells(0).Value & vbCrLf & "  " & Mid((dgr.Cells(1).Value), 1, 15) & vbCrLf & Mid((dgr.Cells(1).Value), 16, Len(dgr.Cells(1).Value) - 15) & vbCrLf & "   " & dgr.Cells(2).Value & "元   " & dgr.Cells(3).Value & "次" & vbCrLf
            End If

        Next
        ZONGSONG_DEAL = str
    End Function

    ''' <summary>
    ''' Works like TAOCANIEN_DEAL but reads DataGridViewX5 and wraps at 14 characters, splitting a
    ''' longer text at characters 1–14 and 15 onward.
    ''' </summary>
    Function ZENGSONGLEN_DEAL() As String
        Dim iCount As Integer = Me.DataGridViewX5.Rows.Count()
        Dim dgr As DataGridViewRow
        Dim str As String = ""
        Dim length As Integer
        For Each dgr In Me.DataGridViewX5.Rows
            length = Len(dgr.Cells(1).Value & "(单价：" & dgr.Cells(3).Value & "元)")
            If length <= 14 Then
                str = str & dgr.Cells(0).Value & "(所属套餐：" & dgr.Cells(2).Value & ")" & vbCrLf & dgr.Cells(1).Value & "(单价：" & dgr.Cells(3).Value & "元)" & "    " & dgr.Cells(4).Value & "次" & vbCrLf
            Else
                str = str & dgr.Cells(0).Value & "(所属套餐：" & dgr.Cells(2).Value & ")" & vbCrLf & Mid(dgr.Cells(1).Value & "(单价：" & dgr.Cells(3).Value & "元)", 1, 14) & vbCrLf & Mid(dgr.Cells(1).Value & "(单价：" & dgr.Cells(3).Value & "元)", 15, Len(dgr.Cells(1).Value & "(单价：" & dgr.Cells(3).Value & "元)") - 14) & "           " & dgr.Cells(4).Value & "次" & vbCrLf
            End If
        Next
        ZENGSONGLEN_DEAL = str
    End Function

    ''' <summary>
    ''' Builds the whole receipt body as one string and draws it in one call, after the title from
    ''' SysInfo.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim str As String '打印的字符串
        str = "         欢迎光临" + vbCrLf
        str = str + "     以下是您的充值信息！ " + vbCrLf
        str = str + "=============================" + vbCrLf
        str = str + msmmsg + vbCrLf
        str = str + "=============================" + vbCrLf
        str = str + "        感谢您的惠顾！   " + vbCrLf
        str = str + "美容顾问：" & SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME") & vbCrLf
        str = str + "操作员：" & Me.Tag("ADMIN_ID") & vbCrLf
        ' RegDate.ToString uses the current culture's default date and time format.
        str = str + "充值时间：" + RegDate.ToString + vbCrLf
        str = str + "服务电话：" & SysInfo("REPORT_TEL") & vbCrLf
        str = str + "地址：" & SysInfo("REPORT_ADDRESS") & vbCrLf
        ' Three blank lines and a dashed line close the text, leaving space at the bottom of the
        ' printout.
        str = str + vbCrLf + vbCrLf + vbCrLf + "------------------------------" + vbCrLf

        MK.PrintString(SysInfo("REPORT_TITLE"), 11, 10, 10, e)
        ' The body is passed 9, 10, 40, while the title was passed 11, 10, 10, so the two differ
        ' in their first and last numeric arguments.
        MK.PrintString(str, 9, 10, 40, e)

    End Sub

    ''' <summary>
    ''' Each branch sets the same controls to opposite values, so a control added to one branch must
    ''' also be added to the other.
    ''' </summary>
    Sub jieduanxuanxian()
        If gongnenquanxian("TAOCANCHONGZHI") = True Then
            tishi.Visible = False
            ButtonX12.Enabled = True
            ButtonX11.Enabled = True
            Label21.Visible = True
            taocanchaxun.Visible = True
            ButtonX13.Visible = True
            ButtonX9.Enabled = True
            ButtonX8.Enabled = True
            Label27.Visible = True
            taocanlei.Visible = True
            ButtonX10.Visible = True
            ButtonX6.Enabled = True
            ButtonX1.Enabled = True
            ' Label29 follows tishi and is hidden when the permission holds, the reverse of the
            ' other labels.
            Label29.Visible = False
            zengsongchaxun.Visible = True
            ButtonX7.Visible = True
            ButtonX18.Enabled = True
            ButtonX17.Enabled = True
            Label28.Visible = True
            zengsonglei.Visible = True
            ButtonX19.Visible = True
        Else
            tishi.Visible = True
            ButtonX12.Enabled = False
            ButtonX11.Enabled = False
            Label21.Visible = False
            taocanchaxun.Visible = False
            ButtonX13.Visible = False
            ButtonX9.Enabled = False
            ButtonX8.Enabled = False
            Label27.Visible = False
            taocanlei.Visible = False
            ButtonX10.Visible = False
            ButtonX6.Enabled = False
            ButtonX1.Enabled = False
            Label29.Visible = True
            zengsongchaxun.Visible = False
            ButtonX7.Visible = False
            ButtonX18.Enabled = False
            ButtonX17.Enabled = False
            Label28.Visible = False
            zengsonglei.Visible = False
            ButtonX19.Visible = False
        End If
    End Sub


End Class
