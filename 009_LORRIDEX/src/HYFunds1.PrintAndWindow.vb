' Formats grid rows into fixed-width receipt lines, prints a receipt page, and handles window
' behaviour: dragging by PictureBox1, a hover close image, a fade-in and permission-driven control
' states. The three _DEAL functions each read one grid and return a text block, wrapping long
' name-and-price text at a fixed character count. Dragging needs MouseDown to set bFormDragging
' and oPointClicked before MouseMove reads them, and needs MouseUp to clear the flag.
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each DataGridViewX3 row becomes two lines: column 0 with column 2 in brackets, then column 1
    ''' with column 3 as a unit price, followed by the column 4 count. Len counts characters, so
    ''' each Chinese character counts as one toward the 15 limit.
    ''' </summary>
    Public Function TAOCANIEN_DEAL() As String
        Dim CntRows As Integer = DataGridViewX3.Rows.Count
        Dim row2 As DataGridViewRow
        Dim TAOCANIEN = ""
        For Each row2 In DataGridViewX3.Rows
            ' Example: column 1 "ABCDEFGHIJ" with price 30 gives an 18-character text, which is
            ' over 15, so the else branch runs.
            If Len(row2.Cells(1).Value & "(单价：" & row2.Cells(3).Value & "元)") <= 15 Then
                TAOCANIEN = TAOCANIEN & row2.Cells(0).Value & "(所属套餐：" & row2.Cells(2).Value & ")" & vbCrLf & row2.Cells(1).Value & "(单价：" & row2.Cells(3).Value & "元)" & "            " & row2.Cells(4).Value & "次" & vbCrLf
            Else
                ' The text is cut after character 15 and the rest starts the next line; in the
                ' 18-character example the first line ends at "3" and the next begins "0元)". Only
                ' one cut is made, so text over 30 characters leaves a second line longer than 15.
                TAOCANIEN = TAOCANIEN & row2.Cells(0).Value & "(所属套餐：" & row2.Cells(2).Value & ")" & vbCrLf & Mid(row2.Cells(1).Value & "(单价：" & row2.Cells(3).Value & "元)", 1, 15) & vbCrLf & Mid(row2.Cells(1).Value & "(单价：" & row2.Cells(3).Value & "元)", 16, Len(row2.Cells(1).Value & "(单价：" & row2.Cells(3).Value & "元)") - 15) & "             " & row2.Cells(4).Value & "次" & vbCrLf
            End If
        Next
        Return TAOCANIEN
    End Function
    ''' <summary>
    ''' Chooses one of three layouts for each DataGridViewX6 row: columns 0 and 1 share a line if
    ''' their combined length is at most 15, column 1 gets its own line if it alone fits, and
    ''' otherwise column 1 is split at character 15. Column 0 must hold a value, because ToString is
    ''' called on it directly.
    ''' </summary>
    Public Function ZONGSONG_DEAL() As String
        Dim CntRows As Integer = DataGridViewX6.Rows.Count
        Dim row2 As DataGridViewRow
        Dim ZENGSONG = ""

        For Each row2 In DataGridViewX6.Rows
            If Len(row2.Cells(0).Value.ToString) + Len(row2.Cells(1).Value) <= 15 Then
                ZENGSONG = ZENGSONG & row2.Cells(0).Value & "  " & row2.Cells(1).Value & vbCrLf & "  " & row2.Cells(2).Value & "元  " & row2.Cells(3).Value & "次" & vbCrLf
            Else
                If Len(row2.Cells(1).Value) <= 15 Then
                    ZENGSONG = ZENGSONG & row2.Cells(0).Value & vbCrLf & "  " & row2.Cells(1).Value & vbCrLf & "   " & row2.Cells(2).Value & "元   " & row2.Cells(3).Value & "次" & vbCrLf
                Else
                    ' A 20-character column 1 is split into characters 1–15 and 16–20, and the
                    ' second piece is not indented.
                    ZENGSONG = ZENGSONG & row2.Cells(0).Value & vbCrLf & "  " & Mid(row2.Cells(1).Value, 1, 15) & vbCrLf & Mid(row2.Cells(1).Value, 16, Len(row2.Cells(1).Value) - 15) & vbCrLf & "   " & row2.Cells(2).Value & "元   " & row2.Cells(3).Value & "次" & vbCrLf
                End If
            End If
        Next
        Return ZENGSONG
    End Function
    ''' <summary>
    ''' Uses the same layout as TAOCANIEN_DEAL, but over DataGridViewX5 with a 14-character limit,
    ''' so a 16-character text splits 14 and 2.
    ''' </summary>
    Public Function ZENGSONGLEN_DEAL() As String
        Dim CntRows As Integer = DataGridViewX5.Rows.Count
        Dim row2 As DataGridViewRow
        Dim ZENGSONG As String = ""

        For Each row2 In DataGridViewX5.Rows
            If Len(row2.Cells(1).Value & "(单价：" & row2.Cells(3).Value & "元)") <= 14 Then
                ZENGSONG = ZENGSONG & row2.Cells(0).Value & "(所属套餐：" & row2.Cells(2).Value & ")" & vbCrLf & row2.Cells(1).Value & "(单价：" & row2.Cells(3).Value & "元)" & "    " & row2.Cells(4).Value & "次" & vbCrLf
            Else
                ZENGSONG = ZENGSONG & row2.Cells(0).Value & "(所属套餐：" & row2.Cells(2).Value & ")" & vbCrLf & Mid(row2.Cells(1).Value & "(单价：" & row2.Cells(3).Value & "元)", 1, 14) & vbCrLf & Mid(row2.Cells(1).Value & "(单价：" & row2.Cells(3).Value & "元)", 15, Len(row2.Cells(1).Value & "(单价：" & row2.Cells(3).Value & "元)") - 14) & "           " & row2.Cells(4).Value & "次" & vbCrLf
            End If
        Next
        Return ZENGSONG
    End Function

    ''' <summary>
    ''' e.HasMorePages is never set, so printing ends after this single page. The body puts msmmsg
    ''' between two rule lines, then adds the guide, operator, time and the SysInfo phone and
    ''' address.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim prnMsg As String = "         欢迎光临" & vbCrLf
        prnMsg &= "     以下是您的充值信息！ " & vbCrLf
        prnMsg &= "=============================" & vbCrLf

        prnMsg &= msmmsg & vbCrLf

        prnMsg &= "=============================" & vbCrLf
        prnMsg &= "        感谢您的惠顾！   " & vbCrLf

        ' SelectedItem is read late-bound through its tag, so an item with a GUIDE_NAME entry must
        ' be selected when printing.
        prnMsg &= "美容顾问：" & Me.SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME") & vbCrLf
        prnMsg &= "操作员：" & Me.caozuoyuan1 & vbCrLf
        prnMsg &= "充值时间：" & Me.RegDate.ToString & vbCrLf
        prnMsg &= "服务电话：" & Me.SysInfo("REPORT_TEL") & vbCrLf
        prnMsg &= "地址：" & Me.SysInfo("REPORT_ADDRESS") & vbCrLf
        prnMsg &= vbCrLf

        prnMsg &= vbCrLf
        prnMsg &= vbCrLf

        prnMsg &= "------------------------------" & vbCrLf

        PrintString(Me.SysInfo("REPORT_TITLE"), 11, 10, 10, e)
        PrintString(prnMsg, 9, 10, 40, e)
    End Sub

    ''' <summary>
    ''' Shared by both close images; the window is hidden with a 100 ms blend animation before
    ''' Close.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim oPointMoveTo As Point
        If bFormDragging Then
            oPointMoveTo = PointToScreen(New Point(e.X, e.Y))
            ' Keeps the grabbed point under the cursor by shifting the screen point back by the
            ' click offset, and up by the caption height plus the border height.
            oPointMoveTo.Offset(-oPointClicked.X, -(oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height))
            Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub


    ''' <summary>
    ''' PictureBox5 shows while the cursor is over PictureBox4 or PictureBox5, and hides on leaving
    ''' PictureBox5.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        Me.PictureBox5.Visible = True
    End Sub
    ''' <summary>
    ''' Raises Opacity from 0 in steps of 0.02 every 5 ms, calling DoEvents so each step paints;
    ''' that is about 50 steps. Floating-point sums can stop slightly off 1, so Opacity is set to
    ''' exactly 1 afterwards.
    ''' </summary>
    Public Sub xiaogou()
        Dim f As Double = 0.0
        f = 0
        Do
            Me.Opacity = f
            Application.DoEvents()
            Thread.Sleep(5)
            f = f + 0.02
        Loop Until f > 1
        Me.Opacity = 1
    End Sub
    ''' <summary>
    ''' When gongnenquanxian returns True for TAOCANCHONGZHI, the listed buttons are enabled and the
    ''' listed controls shown; otherwise every one of them is disabled or hidden. tishi and Label29
    ''' move opposite to the rest and show only when the check fails.
    ''' </summary>
    Public Sub jieduanxuanxian()
        If gongnenquanxian("TAOCANCHONGZHI") = True Then
            Me.tishi.Visible = False
            Me.ButtonX12.Enabled = True
            Me.ButtonX11.Enabled = True
            Me.Label21.Visible = True
            Me.taocanchaxun.Visible = True
            Me.ButtonX13.Visible = True
            Me.ButtonX9.Enabled = True
            Me.ButtonX8.Enabled = True
            Me.taocanlei.Visible = True
            Me.Label27.Visible = True
            Me.ButtonX10.Visible = True
            Me.ButtonX6.Enabled = True
            Me.ButtonX1.Enabled = True
            Me.Label29.Visible = False
            Me.zengsongchaxun.Visible = True
            Me.ButtonX7.Visible = True
            Me.ButtonX18.Enabled = True
            Me.ButtonX17.Enabled = True
            Me.zengsonglei.Visible = True
            Me.Label28.Visible = True
            Me.ButtonX19.Visible = True
        Else
            Me.tishi.Visible = True
            Me.ButtonX12.Enabled = False
            Me.ButtonX11.Enabled = False
            Me.Label21.Visible = False
            Me.taocanchaxun.Visible = False
            Me.ButtonX13.Visible = False
            Me.ButtonX9.Enabled = False
            Me.ButtonX8.Enabled = False
            Me.Label27.Visible = False
            Me.taocanlei.Visible = False
            Me.ButtonX10.Visible = False
            Me.ButtonX6.Enabled = False
            Me.ButtonX1.Enabled = False
            Me.Label29.Visible = True
            Me.zengsongchaxun.Visible = False
            Me.ButtonX7.Visible = False
            Me.ButtonX18.Enabled = False
            Me.ButtonX17.Enabled = False
            Me.Label28.Visible = False
            Me.zengsonglei.Visible = False
            Me.ButtonX19.Visible = False
        End If
    End Sub
End Class
