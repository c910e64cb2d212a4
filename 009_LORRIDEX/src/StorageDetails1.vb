' Lists stock-in records from the View_storagelist_Record view in a grid, filtered by an inclusive
' date range and optional search text, and keeps running totals of quantity, purchase value and
' storage value in three labels. Load opens OleConn and sets the default range. ButtonX1 zeroes
' the totals and then calls LoadVwList, which queries through mydb and fills both the grid and the
' totals. ButtonX2 exports the grid's current rows after a permission check. PictureBox1 mouse
' events drag the window, and PictureBox4/5 fade the form out and close it.
Imports CallaFen
Imports System.Data.OleDb
Public Class StorageDetails1
    ''' <summary>
    ''' Bound to OleConn at construction; LoadVwList queries through it after Load has opened the
    ''' connection if it was closed.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "View_storagelist_Record")
    ''' <summary>
    ''' Win32 AnimateWindow: window handle, duration in milliseconds, and flags combined from the
    ''' AW_ constants below.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" _
 (ByVal hwnd As IntPtr, _
  ByVal dwTime As Integer, _
  ByVal dwFlags As Integer) _
 As Boolean
    ''' <summary>
    ''' Win32 flag values; only AW_ACTIVATE, AW_HIDE and AW_BLEND are used in this form.
    ''' </summary>
    Private Const AW_HOR_POSITIVE As Int32 = &H1
    Private Const AW_HOR_NEGATIVE As Int32 = &H2
    Private Const AW_VER_POSITIVE As Int32 = &H4
    Private Const AW_VER_NEGATIVE As Int32 = &H8
    Private Const AW_CENTER As Int32 = &H10
    Private Const AW_HIDE As Int32 = &H10000
    Private Const AW_ACTIVATE As Int32 = &H20000
    Private Const AW_SLIDE As Int32 = &H40000
    Private Const AW_BLEND As Int32 = &H80000
    Dim oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Set by PictureBox1 MouseDown and cleared by MouseUp; MouseMove only moves the form while it
    ''' is True.
    ''' </summary>
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As System.Drawing.Point

    ''' <summary>
    ''' Closes OleConn when the form is disposed; Load reopens it if it is closed, so reopening this
    ''' form still works.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub StorageDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the form in over 200 ms; AW_ACTIVATE Or AW_BLEND gives &H20000 Or &H80000 =
        ' &HA0000.
        AnimateWindow(Handle, 200, AW_ACTIVATE Or AW_BLEND)
        UpdateStyles()

        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        ' Default range runs from one month ago to now.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now

    End Sub
    ''' <summary>
    ''' Adds to the three total labels without resetting them, so the caller must set them to 0
    ''' first, as ButtonX1 does, or totals build up across searches.
    ''' </summary>
    Sub LoadVwList()
        Dim tb As New DataTable
        Dim i As Integer
        Dim rw1 As DataGridViewRow
        Dim wherestr As String
        ' Dates use invariant MM/dd/yyyy inside # literals. DateDiff(start) <= 0 keeps
        ' STORAGE_DATE on or after the start day, and DateDiff(end) >= 0 keeps it on or before the
        ' end day, both inclusive.
        wherestr = "DateDiff('d',STORAGE_DATE,#" & DateTime_track.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#)<=0  and  DateDiff('d',STORAGE_DATE,#" & DateTime_track1.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#)>=0"
        If shangping_text.Text <> "" Then
            ' Quotes are doubled so a typed apostrophe stays inside the literal; the text matches
            ' as a substring of either the goods name or the storage number.
            wherestr = wherestr & " and (GOODS_NAME like'%" & shangping_text.Text.Replace("'", "''") & "%' Or STORAGE_NO like'%" & shangping_text.Text.Replace("'", "''") & "%')"
        End If
        tb = mydb.Find("", wherestr, "")
        ' Clearing first keeps grid row i aligned with table row i for the Rows(i) lookup below.
        DataGridViewX1.Rows.Clear()
        For i = 0 To tb.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            rw1 = DataGridViewX1.Rows(i)
            rw1.Cells(0).Value = tb.Rows(i)("NO_SINGEL_STORAGE").ToString
            ' DBNull.ToString returns an empty string, so null fields end up as "" in the cell,
            ' like empty ones.
            If tb.Rows(i)("STORAGE_NO").ToString = "" Then
                rw1.Cells(1).Value = ""
            Else
                rw1.Cells(1).Value = tb.Rows(i)("STORAGE_NO").ToString
            End If
            If tb.Rows(i)("GOODS_NAME").ToString = "" Then
                rw1.Cells(2).Value = ""
            Else
                rw1.Cells(2).Value = tb.Rows(i)("GOODS_NAME").ToString
            End If
            If tb.Rows(i)("GOODS_CATEGORIES").ToString = "" Then
                rw1.Cells(3).Value = ""
            Else
                rw1.Cells(3).Value = tb.Rows(i)("GOODS_CATEGORIES").ToString
            End If
            If tb.Rows(i)("STORAGE_UNITS").ToString = "" Then
                rw1.Cells(4).Value = ""
            Else
                rw1.Cells(4).Value = tb.Rows(i)("STORAGE_UNITS").ToString
            End If
            If tb.Rows(i)("GOODS_QUANTITY").ToString = "" Then
                rw1.Cells(5).Value = ""
            Else
                rw1.Cells(5).Value = tb.Rows(i)("GOODS_QUANTITY").ToString
            End If
            If tb.Rows(i)("Purchase_PRICE").ToString = "" Then
                rw1.Cells(6).Value = ""
            Else
                rw1.Cells(6).Value = tb.Rows(i)("Purchase_PRICE").ToString
            End If
            If tb.Rows(i)("STORAGE_PRICE").ToString = "" Then
                rw1.Cells(7).Value = ""
            Else
                rw1.Cells(7).Value = tb.Rows(i)("STORAGE_PRICE").ToString
            End If
            If tb.Rows(i)("COMPANY_DEPARTMENTS").ToString = "" Then
                rw1.Cells(8).Value = ""
            Else
                rw1.Cells(8).Value = tb.Rows(i)("COMPANY_DEPARTMENTS").ToString
            End If
            If tb.Rows(i)("STORAGE_WAY").ToString = "" Then
                rw1.Cells(9).Value = ""
            Else
                rw1.Cells(9).Value = tb.Rows(i)("STORAGE_WAY").ToString
            End If
            If tb.Rows(i)("WAREHOUSE_NO").ToString = "" Then
                rw1.Cells(10).Value = ""
            Else
                rw1.Cells(10).Value = tb.Rows(i)("WAREHOUSE_NO").ToString
            End If
            If tb.Rows(i)("STORAGE_DATE").ToString = "" Then
                rw1.Cells(11).Value = ""
            Else
                rw1.Cells(11).Value = tb.Rows(i)("STORAGE_DATE").ToString
            End If
            If tb.Rows(i)("OPERATOR_ID").ToString = "" Then
                rw1.Cells(12).Value = ""
            Else
                rw1.Cells(12).Value = tb.Rows(i)("OPERATOR_ID").ToString
            End If

            If tb.Rows(i)("REMARKS").ToString = "" Then
                rw1.Cells(13).Value = ""
            Else
                rw1.Cells(13).Value = tb.Rows(i)("REMARKS").ToString
            End If
            ' CDbl on the label text needs a number there; empty quantities add 0.
            If tb.Rows(i)("GOODS_QUANTITY").ToString = "" Then
                SULIANG_MONEY.Text = CDbl(SULIANG_MONEY.Text) + 0
            Else
                SULIANG_MONEY.Text = CDbl(SULIANG_MONEY.Text) + CDbl(tb.Rows(i)("GOODS_QUANTITY"))
            End If

            If tb.Rows(i)("Purchase_PRICE").ToString = "" Then
                jinghuo.Text = CDbl(jinghuo.Text) + 0
            Else
                ' Adds price × quantity to the purchase total using late-bound arithmetic, e.g.
                ' price 2.5 and quantity 4 add 10.
                jinghuo.Text = jinghuo.Text + tb.Rows(i)("Purchase_PRICE") * tb.Rows(i)("GOODS_QUANTITY")
            End If
            If tb.Rows(i)("STORAGE_PRICE").ToString = "" Then
                xiaoshuo.Text = CDbl(xiaoshuo.Text) + 0
            Else
                ' Storage-value total, computed the same way from STORAGE_PRICE × GOODS_QUANTITY.
                xiaoshuo.Text = xiaoshuo.Text + tb.Rows(i)("STORAGE_PRICE") * tb.Rows(i)("GOODS_QUANTITY")
            End If

        Next
        tb = Nothing
        rw1 = Nothing

    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Totals must start at 0 because LoadVwList only adds to them.
        SULIANG_MONEY.Text = 0
        jinghuo.Text = 0
        xiaoshuo.Text = 0
        LoadVwList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when gongnenquanxian("SUJUDAOCHU") returns True; otherwise a message
        ' box is shown.
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim FileName As String = ""
            ' Default file name ends with the current year, month and day.
            SaveFileDialog1.FileName = "商品入库明细表_" & Year(Now()) & "年" & Month(Now()) & "月" & Now.Day & "日"
            If Me.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                FileName = Me.SaveFileDialog1.FileName
                ' Writes whatever the grid currently shows, i.e. the result of the last search.
                DataToExecl(Me.DataGridViewX1, FileName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Fades out over 100 ms before closing; both PictureBox4 and PictureBox5 clicks come here.
        AnimateWindow(Handle, 100, AW_HIDE Or AW_BLEND)
        Close()
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As System.Drawing.Point

            oPointMoveTo = Me.PointToScreen(New System.Drawing.Point(e.X, e.Y))
            ' Subtracts the click offset plus caption and border height from the pointer's screen
            ' point. Example: click at (10,5), caption 23, border 1 puts the form's corner 10 left
            ' and 29 above the pointer.
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True
        ' Client coordinates within PictureBox1 where the drag began.
        oPointClicked = New System.Drawing.Point(e.X, e.Y)
    End Sub
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ' PictureBox5 appears while the pointer is over PictureBox4 and is hidden again when the
        ' pointer leaves PictureBox5.
        PictureBox5.Visible = True
    End Sub
End Class
