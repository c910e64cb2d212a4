' Reads the first worksheet of an Excel workbook through Office interop and writes each data row
' as a goods record, creating the product group first when its name is not yet stored. Button1
' drives the form: the first click runs ProductExecltoData on FileName, which must be set before
' the form is shown (the product set control sets it from its file dialog). The click then shows
' the summary and turns the button into a close button. Sheet row 1 is skipped as a header, and
' each later row maps its leading columns onto ColName in order. Rows whose product number, or
' whose name within the same group, already exists are counted as failures, as are rows that
' throw.
Imports MoneyBox
Imports System.Collections
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Imports CallaFen

''' <summary>
''' M系统数据导入D系统
''' </summary>
''' <remarks></remarks>
Public Class MtoDForm

    '导入文件
    Public FileName As String = ""
    '导入错误信息
    Dim msg As String = ""

    ''' <summary>
    ''' 导入事件
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

#Region "M系统数据导入D系统"
        ' After an import finishes the caption becomes 关闭窗口, so a second click only closes the
        ' form.
        If Button1.Text = "关闭窗口" Then
            Me.Close()
            Exit Sub
        End If
        If Button1.Enabled = False Then
            Button1.Enabled = True
        Else
            ' The button is disabled during the import so it cannot be clicked again meanwhile;
            ' with no file name it stays disabled and nothing is imported.
            Button1.Enabled = False
            If FileName = "" Then
                Exit Sub
            End If
            Button1.Text = "正在导入数据"

            ' Runs the whole import before returning; the returned text holds the success and
            ' failure counts.
            msg = ProductExecltoData(FileName)
            MsgBox(msg, MsgBoxStyle.Information, "数据导入完成")

            Button1.Text = "关闭窗口"
            Button1.Enabled = True
        End If

#End Region


    End Sub


    ''' <summary>
    ''' 产品信息导入函数
    ''' </summary>
    ''' <param name="ExeclFile">Excel文件地址</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function ProductExecltoData(ByVal ExeclFile As String) As String

        Dim rtn_err As String = ""

        ' Opens the workbook in a new Excel instance, and only the first worksheet is read
        ' (Worksheets is 1-based).
        Dim app As New Excel.Application
        Dim book As Excel.Workbook = app.Workbooks.Open(ExeclFile)
        app.Visible = False
        Dim sheet As Excel.Worksheet
        sheet = DirectCast(book.Worksheets(1), Excel.Worksheet)
        Dim col As Long = 0

        '定义数据库操作对象
        Dim DB As New CallaFen.CallaFen(OleConn, "PRODUCT_INFO")
        ' Two CallaFen objects on the same OleConn, one for product rows and one for new group
        ' rows.
        Dim Db_Group As New CallaFen.CallaFen(OleConn, "Product_Group")

        '定义字段
        Dim ColName(10) As String
        ' The index order is the column order of the sheet: column A holds the group name, B the
        ' product number, C the product name, and so on up to K for Way_ID.
        ColName(0) = "PRODUCT_GROUP_ID"
        ColName(1) = "PRODUCT_NO"
        ColName(2) = "PRODUCT_NAME"
        ColName(3) = "SALE_PRICE"
        ColName(4) = "Purchase_PRICE"
        ColName(5) = "STORAGE_UNITS"
        ColName(6) = "STOCK_NUM"
        ColName(7) = "Min_STOCK_NUM"
        ColName(8) = "Bar_Code"
        ColName(9) = "Deduct_a_percentage"
        ColName(10) = "Way_ID"

        '定义一个导入是否成功变量
        Dim rtn_flg As Boolean = True
        Dim tmp As String = ""
        Dim tmp1 As String = ""

        '定义数字EXCEL文件的行列计数变量
        Dim i_row As Integer = 0 '行计数器
        Dim i_error As Long = 0 '导入失败计数器
        Dim i_success As Long = 0 '导入成功计数器
        Dim o_Group_id As String 'groupid变量

        '定义进度条
        ProgressBar1.Maximum = sheet.UsedRange.Rows.Count - 1
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0

        ' An exception in a row counts that row as a failure and the loop goes on with the next row.
        Try

            For i_row = 1 To sheet.UsedRange.Rows.Count - 1
                Try

                Dim ht As New Hashtable
                Dim ht_group As New Hashtable
                ' The group ID is kept as text, so this sets it to "0" for each new row before
                ' column 1 is read.
                o_Group_id = 0

                ' Never reads past the eleven mapped fields; a sheet with only 8 used columns
                ' fills ColName(0) to ColName(7).
                For col = 1 To Math.Min(sheet.UsedRange.Columns.Count, ColName.Length)

                    '-----如果是第一列 写入产品组
                    If col = 1 Then
                        ' Single quotes in the name are doubled so the name stays inside the SQL
                        ' string literal; the same escaping is used for every lookup below.
                        o_Group_id = GetFeileValue("Product_Group", "PRODUCT_GROUP_ID", "GROUP_NAME='" & Replace(CStr(sheet.Cells(i_row + 1, col).Value), "'", "''") & "'")

                        If o_Group_id = "" Then
                            ht_group.Add("GROUP_NAME", sheet.Cells(i_row + 1, col).Value)
                            ht_group.Add("GROUP_Type", "商品")

                            ' The new group is inserted, then its ID is read back by name and type
                            ' 商品 so AddSQL gets the hashtable with PRODUCT_GROUP_ID included.
                            Db_Group.Add(ht_group)

                            Dim tmp_id As String = GetFeileValue("PRODUCT_GROUP", "PRODUCT_GROUP_ID", "GROUP_NAME='" & Replace(CStr(sheet.Cells(i_row + 1, col).Value), "'", "''") & "' and GROUP_Type='" & ht_group("GROUP_Type") & "'")

                            ht_group.Add("PRODUCT_GROUP_ID", CLng(tmp_id))
                            AddSQL("PRODUCT_GROUP", ht_group, "")
                        End If

                        ' Read again so o_Group_id holds the ID whether the group already existed
                        ' or was just created.
                        o_Group_id = GetFeileValue("Product_Group", "PRODUCT_GROUP_ID", "GROUP_NAME='" & Replace(CStr(sheet.Cells(i_row + 1, col).Value), "'", "''") & "'")

                    End If

                    If col = 1 Then
                        ht.Add(ColName(col - 1), o_Group_id)
                        ' Resetting the flag at column 1 keeps a rejection from the previous row
                        ' from carrying over.
                        rtn_flg = True
                    Else

                        If col = 2 Then

                            ' A non-empty result means the product number is already stored; the
                            ' row is rejected and its remaining columns are skipped.
                            tmp = GetFeileValue("PRODUCT_INFO", "PRODUCT_NO", "PRODUCT_NO='" & Replace(CStr(sheet.Cells(i_row + 1, col).Value), "'", "''") & "'")

                            If tmp <> "" Then
                                rtn_flg = False
                                Exit For
                            Else
                                rtn_flg = True
                            End If

                        End If

                        If col = 3 Then

                            ' Names only clash within one group: the name "Pen" can be imported
                            ' into group 3 even if group 5 already has it.
                            tmp1 = GetFeileValue("PRODUCT_INFO", "PRODUCT_NAME", "PRODUCT_NAME='" & Replace(CStr(sheet.Cells(i_row + 1, col).Value), "'", "''") & "' and PRODUCT_GROUP_ID=" & o_Group_id)

                            If tmp1 <> "" Then
                                rtn_flg = False
                                Exit For
                            Else
                                rtn_flg = True
                            End If

                        End If

                        ' Columns from B onward are stored as raw cell values under the matching
                        ' field name.
                        ht.Add(ColName(col - 1), sheet.Cells(i_row + 1, col).Value)

                    End If

                Next

                If rtn_flg = True Then
                    ' 商品 marks goods, as opposed to the 服务 services added on the product set
                    ' control.
                    ht.Add("PRODUCT_Type", "商品")

                    '添加到主表
                    DB.Add(ht)
                    ' The new row's ID is found by name and group, which the column 3 check made
                    ' unique; converting the returned text to Integer can throw, which lands in
                    ' the row's Catch.
                    Dim P_id As Integer = GetFeileValue("PRODUCT_INFO", "PRODUCT_INFO_ID", "PRODUCT_NAME='" & Replace(CStr(ht("PRODUCT_NAME")), "'", "''") & "' and PRODUCT_GROUP_ID=" & ht("PRODUCT_GROUP_ID"))

                    ht.Add("PRODUCT_INFO_ID", P_id)

                    AddSQL("PRODUCT_INFO", ht, "")


                    i_success = i_success + 1
                Else
                    i_error = i_error + 1
                End If
                Catch ex_row As Exception
                    i_error = i_error + 1
                End Try

                '进度条
                ProgressBar1.Value = ProgressBar1.Value + 1

            Next

        Catch ex As Exception

        Finally
            ' Runs even when reading the sheet throws outside a row, so the hidden Excel instance
            ' is always closed and quit.
            book.Close()
            app.Quit()
        End Try

        sheet = Nothing
        book = Nothing
        app = Nothing

        ' For 10 data rows with 2 duplicates the text reads 导入成功：8条 导入失败：2 条.
        rtn_err = "  数据导入完成！ 导入成功：" & i_success & "条  导入失败：" & i_error & " 条 "
        Return rtn_err

    End Function




End Class
