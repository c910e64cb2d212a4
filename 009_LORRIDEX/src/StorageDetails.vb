' Shows stock-in records from the storage list view for a chosen date range and optional search
' text, and sums quantity, purchase value and storage value into three text boxes. The form opens
' the shared connection in MK on load and closes it on dispose. The search button zeroes the
' totals and then calls LoadVwList, which adds onto whatever the totals already hold. The export
' button checks a permission key and hands the grid and a chosen file path to MK.DataToExecl.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Globalization
Public Class StorageDetails
    ''' <summary>
    ''' Bound to the shared connection and the view name; Find takes the filter text as its second
    ''' argument and returns a DataTable.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "View_storagelist_Record")
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The connection lives in MK, so closing it here closes it for every other user of that
        ' member.
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub StorageDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If

        ' Default range runs from one month ago to today.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
    End Sub
    Public Sub LoadVwList()
        Dim Tb As New DataTable
        Dim c As Integer
        ' Each DateDiff counts whole days, so a row passes when STORAGE_DATE falls on or after the
        ' start day and on or before the end day, ignoring time of day. The dates go into the
        ' literals as month/day/year text, whatever the current culture.
        Dim filter As String = "DateDiff('d',STORAGE_DATE,#" & DateTime_track.Value.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & "#)<=0  and  DateDiff('d',STORAGE_DATE,#" & DateTime_track1.Value.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & "#)>=0"
        If shangping_text.Text <> "" Then
            ' Doubling single quotes keeps the search text inside the SQL literal; a row matches
            ' when its goods name or storage number contains the text.
            filter = filter & " and (GOODS_NAME like'%" & shangping_text.Text.Replace("'", "''") & "%' Or STORAGE_NO like'%" & shangping_text.Text.Replace("'", "''") & "%')"
        End If
        Tb = mydb.Find("", filter, "")
        ' Clearing first makes each search replace the grid, and lets Rows(c) address the row just
        ' added, since rows are appended in the same order as the table.
        DataGridViewX1.Rows.Clear()
        ' An empty result leaves the grid empty and the totals unchanged.
        For c = 0 To Tb.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            With DataGridViewX1.Rows(c)
                .Cells(0).Value = Tb.Rows(c)("NO_SINGEL_STORAGE").ToString
                ' A null column turns into an empty string through ToString, so nulls show as
                ' blank cells.
                If Tb.Rows(c)("STORAGE_NO").ToString = "" Then
                    .Cells(1).Value = ""
                Else
                    .Cells(1).Value = Tb.Rows(c)("STORAGE_NO").ToString
                End If
                If Tb.Rows(c)("GOODS_NAME").ToString = "" Then
                    .Cells(2).Value = ""
                Else
                    .Cells(2).Value = Tb.Rows(c)("GOODS_NAME").ToString
                End If
                If Tb.Rows(c)("GOODS_CATEGORIES").ToString = "" Then
                    .Cells(3).Value = ""
                Else
                    .Cells(3).Value = Tb.Rows(c)("GOODS_CATEGORIES").ToString
                End If
                If Tb.Rows(c)("STORAGE_UNITS").ToString = "" Then
                    .Cells(4).Value = ""
                Else
                    .Cells(4).Value = Tb.Rows(c)("STORAGE_UNITS").ToString
                End If
                If Tb.Rows(c)("GOODS_QUANTITY").ToString = "" Then
                    .Cells(5).Value = ""
                Else
                    .Cells(5).Value = Tb.Rows(c)("GOODS_QUANTITY").ToString
                End If
                If Tb.Rows(c)("Purchase_PRICE").ToString = "" Then
                    .Cells(6).Value = ""
                Else
                    .Cells(6).Value = Tb.Rows(c)("Purchase_PRICE").ToString
                End If
                If Tb.Rows(c)("STORAGE_PRICE").ToString = "" Then
                    .Cells(7).Value = ""
                Else
                    .Cells(7).Value = Tb.Rows(c)("STORAGE_PRICE").ToString
                End If
                If Tb.Rows(c)("COMPANY_DEPARTMENTS").ToString = "" Then
                    .Cells(8).Value = ""
                Else
                    .Cells(8).Value = Tb.Rows(c)("COMPANY_DEPARTMENTS").ToString
                End If
                If Tb.Rows(c)("STORAGE_WAY").ToString = "" Then
                    .Cells(9).Value = ""
                Else
                    .Cells(9).Value = Tb.Rows(c)("STORAGE_WAY").ToString
                End If
                If Tb.Rows(c)("WAREHOUSE_NO").ToString = "" Then
                    .Cells(10).Value = ""
                Else
                    .Cells(10).Value = Tb.Rows(c)("WAREHOUSE_NO").ToString
                End If
                If Tb.Rows(c)("STORAGE_DATE").ToString = "" Then
                    .Cells(11).Value = ""
                Else
                    .Cells(11).Value = Tb.Rows(c)("STORAGE_DATE").ToString
                End If
                If Tb.Rows(c)("OPERATOR_ID").ToString = "" Then
                    .Cells(12).Value = ""
                Else
                    .Cells(12).Value = Tb.Rows(c)("OPERATOR_ID").ToString
                End If
                If Tb.Rows(c)("REMARKS").ToString = "" Then
                    .Cells(13).Value = ""
                Else
                    .Cells(13).Value = Tb.Rows(c)("REMARKS").ToString
                End If
                If Tb.Rows(c)("GOODS_QUANTITY").ToString = "" Then
                    ' String + number in VB converts the text to Double and adds, so the box must
                    ' already hold a number; the search button sets it to "0". Quantities 3 and 2
                    ' give "5".
                    SULIANG_MONEY.Text = SULIANG_MONEY.Text + 0
                Else
                    SULIANG_MONEY.Text = SULIANG_MONEY.Text + CDbl(Tb.Rows(c)("GOODS_QUANTITY"))
                End If
                If (Tb.Rows(c)("Purchase_PRICE").ToString = "") Then
                    jinghuo.Text = jinghuo.Text + 0
                Else
                    ' Adds price times quantity, e.g. price 2.5 and quantity 4 add 10.
                    jinghuo.Text = jinghuo.Text + Tb.Rows(c)("Purchase_PRICE") * Tb.Rows(c)("GOODS_QUANTITY")
                End If
                If Tb.Rows(c)("STORAGE_PRICE").ToString = "" Then
                    xiaoshuo.Text = xiaoshuo.Text + 0
                Else
                    ' Same running sum, using the storage price instead of the purchase price.
                    xiaoshuo.Text = xiaoshuo.Text + Tb.Rows(c)("STORAGE_PRICE") * Tb.Rows(c)("GOODS_QUANTITY")
                End If
            End With
        Next
        Tb = Nothing

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' All three totals must be reset to a numeric "0" before loading, because LoadVwList
        ' accumulates into them rather than overwriting.
        SULIANG_MONEY.Text = CStr(0)
        jinghuo.Text = CStr(0)
        xiaoshuo.Text = CStr(0)
        LoadVwList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Without the "SUJUDAOCHU" permission only an information message box is shown.
        If MK.gongnenquanxian("SUJUDAOCHU") = True Then
            Dim path As String = ""
            ' The default file name ends with the current year, month and day.
            SaveFileDialog1.FileName = "商品入库明细表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                path = SaveFileDialog1.FileName
                ' Exports what the grid currently shows, so the last search determines the file
                ' contents.
                MK.DataToExecl(DataGridViewX1, path)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub
End Class
