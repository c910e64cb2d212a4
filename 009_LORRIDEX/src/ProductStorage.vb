' A stock-in form where the user picks a product in a shanping dialog and its SelectServer event
' copies that product into the input controls. ButtonX8 checks those inputs and adds them as one
' grid row, and ButtonX7 removes a row. ButtonX6 writes each grid row as a StorageList detail,
' adds the row's quantity to that product's STOCK_NUM in PRODUCT_INFO, and then writes one
' RecordStorage header. The shared ordno links the header to its detail rows. Each write goes both
' through a CallaFen object and through AddSQL or UpdateSQL.
Imports CallaFen.CallaFen
Imports DevComponents.DotNetBar.Controls
Imports System.Data
Imports System.Collections

Public Class ProductStorage
    '商品库存
    Private mydb As New CallaFen.CallaFen(OleConn, "View_Product_Info")
    Private mybf As New CallaFen.CallaFen(OleConn, "RecordStorage")
    Private myff As New CallaFen.CallaFen(OleConn, "StorageList")
    Private mypi As New CallaFen.CallaFen(OleConn, "PRODUCT_INFO")
    Private WithEvents myform As New shanping
    ''' <summary>
    ''' The bill number is drawn once when the form is built and is stamped on every row added until
    ''' a submit draws the next one, so all rows of one submit share it with their header.
    ''' </summary>
    Dim ordno As String = CreateFormNo()

    Private Sub ProductStorage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
        date_ruku.Value = Now
    End Sub
    '判断商品是否重复
    Function checkname(ByVal productid As String) As Boolean
        Dim found As Boolean = False
        Dim myrow As DataGridViewRow

        For Each myrow In DataGridViewX1.Rows
            If productid = myrow.Cells(1).Value Then
                found = True
                Exit For
            End If
        Next
        Return found
    End Function
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        Dim SqlData As Data.DataTable = New Data.DataTable
        Dim param As Hashtable
        ' With an empty grid nothing is written; the message shows and the handler ends.
        If Me.DataGridViewX1.Rows.Count > 0 Then
            '入库明细表
            Dim thisrow As DataGridViewRow
            For Each thisrow In Me.DataGridViewX1.Rows
                ' A fresh table is made for each row because Hashtable.Add throws on a key that is
                ' already present.
                param = New Hashtable

                param.Add("NO_SINGEL_STORAGE", thisrow.Cells(0).Value)
                param.Add("STORAGE_NO", thisrow.Cells(1).Value)
                param.Add("GOODS_NAME", thisrow.Cells(2).Value)
                param.Add("GOODS_CATEGORIES", thisrow.Cells(3).Value)
                param.Add("STORAGE_PRICE", thisrow.Cells(4).Value)
                param.Add("STORAGE_UNITS", thisrow.Cells(5).Value)
                param.Add("GOODS_QUANTITY", thisrow.Cells(6).Value)
                param.Add("Purchase_PRICE", thisrow.Cells(7).Value)
                myff.Add(param)
                AddSQL("StorageList", param, "")
            Next
            param = Nothing

        Else
            MsgBox("    请添加商品！   ", MsgBoxStyle.Information, "入库提醒")
            Exit Sub
        End If

        If Me.DataGridViewX1.Rows.Count > 0 Then
            Dim thisrow As DataGridViewRow
            For Each thisrow In Me.DataGridViewX1.Rows
                ' Quotes in the product number are doubled so they can sit inside the SQL literal.
                ' The product must exist in PRODUCT_INFO, since Rows(0) is read without a check.
                SqlData = mypi.Find("", "PRODUCT_NO ='" & Replace(CStr(thisrow.Cells(1).Value), "'", "''") & "'", "")
                param = New Hashtable
                ' The row quantity may be negative. For example, a quantity of -3 against a stock
                ' of 10 stores 7.
                Dim num As Integer = CInt(thisrow.Cells(6).Value + SqlData.Rows(0).Item("STOCK_NUM"))
                Dim jg As Double = CDbl(thisrow.Cells(7).Value)
                param.Add("STOCK_NUM", num)
                param.Add("Purchase_PRICE", jg)
                mypi.Update(param, "PRODUCT_NO ='" & Replace(CStr(thisrow.Cells(1).Value), "'", "''") & "'")
                UpdateSQL("PRODUCT_INFO", param, "PRODUCT_NO ='" & Replace(CStr(thisrow.Cells(1).Value), "'", "''") & "'", "", True)
            Next
            param = Nothing
        End If

        Dim mybillheader As Hashtable = New Hashtable

        ' The header takes the same ordno as column 0 of the detail rows. PRICE_TOTAL is always
        ' written as 0.
        mybillheader.Add("NO_SINGEL_STORAGE", ordno)
        mybillheader.Add("STORAGE_DATE", CStr(Me.date_ruku.Value))
        mybillheader.Add("STORAGE_NO1", Me.bianhao_1.Text)
        mybillheader.Add("WAREHOUSE_NO", Me.TextBoxX1.Text)
        mybillheader.Add("STORAGE_WAY", Me.TextBoxX4.Text)
        mybillheader.Add("COMPANY_DEPARTMENTS", Me.danwei.Text)
        mybillheader.Add("PRICE_TOTAL", 0)
        ' The form's Tag must be set by the opener to an object indexed by "ADMIN_ID".
        mybillheader.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
        mybillheader.Add("REMARKS", Me.PRODUCT_DJ.Text)
        mybf.Add(mybillheader)

        AddSQL("RecordStorage", mybillheader, "")

        MsgBox("    商品(" & Me.shangping.Text & ")入库成功！" & vbNewLine & vbNewLine & "    点击【确定】后，可以继续添加商品入库信息！   ", MsgBoxStyle.Information, "商品入库")
        '删除数据
        Me.DataGridViewX1.Rows.Clear()
        '没有行数数量可删，则刷新单号，对控件赋新值
        ordno = CreateFormNo()
        ' The fields for category, unit and on-hand stock (STOCK_NUM1) are left as they were.
        shangping.Text = ""
        bianhao_1.Text = ""
        IntegerInput1.Text = ""
        IntegerInput2.Value = 0
        STOCK_NUM.Value = 0
    End Sub

    Private Sub sy_SelectServer(ByVal Product As DataRow) Handles myform.SelectServer
        ' The current stock fills both controls. STOCK_NUM becomes the editable quantity, with the
        ' on-hand amount as its default. STOCK_NUM1 keeps the on-hand amount as the limit that
        ' ButtonX8 checks.
        STOCK_NUM.Value = CInt(Product("STOCK_NUM").ToString())
        STOCK_NUM1.Value = CInt(Product("STOCK_NUM").ToString())
        shangping.Text = Product("PRODUCT_NAME").ToString()
        bianhao_1.Text = Product("PRODUCT_NO").ToString()
        ' A missing price is shown as 0 instead of failing the conversion.
        If Product("Purchase_PRICE").ToString() <> "" Then
            IntegerInput2.Value = CDbl(Product("Purchase_PRICE").ToString())
        Else
            IntegerInput2.Value = 0
        End If
        If Product("SALE_PRICE").ToString() <> "" Then
            IntegerInput1.Text = Product("SALE_PRICE").ToString()
        Else
            IntegerInput1.Text = 0
        End If
        fenlei.Text = Product("GROUP_NAME").ToString()
        If Product("STORAGE_UNITS").ToString() <> "" Then
            sp_dw.Text = Product("STORAGE_UNITS").ToString()
        Else
            sp_dw.Text = ""
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        myform.ShowDialog()
    End Sub
    Sub LoadVwList()
        Dim sqldate As DataTable
        ' The count is taken before Rows.Add so that it can address the row just added.
        Dim NewROWid As Integer = DataGridViewX1.Rows.Count
        sqldate = New DataTable
        '载入商品信息
        Me.DataGridViewX1.Rows.Add()

        With Me.DataGridViewX1.Rows(NewROWid)
            ' These column positions must match the indexes that checkname and ButtonX6 read.
            .Cells(0).Value = ordno
            .Cells(1).Value = bianhao_1.Text
            .Cells(2).Value = shangping.Text
            .Cells(3).Value = fenlei.Text
            .Cells(4).Value = IntegerInput1.Text
            .Cells(5).Value = sp_dw.Text
            .Cells(6).Value = STOCK_NUM.Value
            .Cells(7).Value = IntegerInput2.Value
        End With
        sqldate = Nothing
    End Sub
    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        '判断文本是否为空 
        If shangping.Text.Trim().Length = 0 Then
            MsgBox("    请选择商品！   ", MsgBoxStyle.Information, "入库提醒")
            shangping.Focus()
            Exit Sub
        End If

        '判断添加商品是否重复
        If checkname(bianhao_1.Text.Trim()) Then
            MsgBox("    添加商品重复,请重新选择！   ", MsgBoxStyle.Information, "错误提示")
            Exit Sub
        End If

        ' Only a negative quantity, meaning a deduction, is limited. For example, -12 against an
        ' on-hand amount of 10 is rejected and reset to 0, while -10 is accepted.
        If Math.Sign(STOCK_NUM.Value) < 0 Then
            If Math.Abs(STOCK_NUM.Value) > STOCK_NUM1.Value Then
                MsgBox("    对不起，您输入的扣减商品数量超出库存范围！   ", MsgBoxStyle.Information, "错误提醒！")
                STOCK_NUM.Value = 0
                Exit Sub
            End If

        End If

        '提交完成，载入信息
        LoadVwList()

    End Sub

    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        If Me.DataGridViewX1.SelectedRows.Count > 0 Then
            ' Only the first selected row is removed, even when several rows are selected.
            Me.DataGridViewX1.Rows.Remove(Me.DataGridViewX1.SelectedRows(0))
        Else
            MsgBox("    没有要删除的项！   ", MsgBoxStyle.Information, "删除提醒")
            Exit Sub
        End If
    End Sub
End Class
