' The form builds a goods-receipt list in a grid and, on save, writes it to a local Access
' database while queueing matching insert records for upload. A product is picked in the shanping
' dialog, and its SelectServer event fills the input boxes. ButtonX8 checks those inputs and
' appends a grid row stamped with the current receipt number ordno. ButtonX6 saves the grid, the
' stock changes and a header, then starts a new receipt number. All TableDatabase wrappers share
' one OleDbConnection to MkData.mdb, and queued uploads become Sys_SendData rows with IsSend 0.
Imports MySql.Data.MySqlClient
Public Class ProductStorage1
    Public mysqlconnStr As String = String.Format("server={0};user id={1}; password={2}; database=lanmetor_manager; pooling=false;charset=gb2312", "db.example", "YOUR_DB_USER", "YOUR_DB_PASSWORD")
    Dim mysqlconn As MySqlConnection = New MySqlConnection(mysqlconnStr)
    Dim myloadSysInfo As DataRow = MkUtilities.loadSysInfo()

    Dim mysn1 As Hashtable = New Hashtable
    Dim StrSQL As String = ""
    ''' <summary>
    ''' The database file is resolved in the application's startup folder, so MkData.mdb must sit
    ''' beside the executable.
    ''' </summary>
    Dim ku As String = Application.StartupPath + "\MkData.mdb"
    Dim Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ku
    ''' <summary>
    ''' This single connection is shared by every TableDatabase wrapper below and by the
    ''' Sys_SendData writers that AddSQL creates.
    ''' </summary>
    Dim OleConn As New OleDbConnection(Connstr)
    Dim mydb As New TableDatabase(OleConn, "View_Product_Info")
    Dim mybf As New TableDatabase(OleConn, "RecordStorage")
    Dim myff As New TableDatabase(OleConn, "StorageList")
    Dim mypi As New TableDatabase(OleConn, "PRODUCT_INFO")
    Dim myxt As New TableDatabase(OleConn, "Sys_Info")
    Private WithEvents myform As New shanping
    ''' <summary>
    ''' This default operator id goes into OPERATOR_ID of the saved header unless SetOperator has
    ''' been called first.
    ''' </summary>
    Private caozuoyuan1 As String = "tanchuangtixing"
    ''' <summary>
    ''' Every grid row added writes this number into cell 0, and the saved header uses it too, so
    ''' all rows of one receipt share it until a save replaces it.
    ''' </summary>
    Private ordno As String = CreateFormNo()


    '窗体动画
    Private oOriginalRegion As Region = Nothing

    Private bFormDragging As Boolean = False
    Private oPointClicked As Point

    ''' <summary>
    ''' These are single-bit flags, so adding them equals OR-ing them: AW_ACTIVATE + AW_BLEND is
    ''' &amp;HA0000, and AW_HIDE + AW_BLEND is &amp;H90000.
    ''' </summary>
    Private Const AW_HOR_POSITIVE As Integer = &H1
    Private Const AW_HOR_NEGATIVE As Integer = &H2
    Private Const AW_VER_POSITIVE As Integer = &H4
    Private Const AW_VER_NEGATIVE As Integer = &H8
    Private Const AW_CENTER As Integer = &H10
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_ACTIVATE As Integer = &H20000
    Private Const AW_SLIDE As Integer = &H40000
    Private Const AW_BLEND As Integer = &H80000


    Declare Auto Function AnimateWindow Lib "user32" ( _
          ByVal hwnd As IntPtr, _
          ByVal dwTime As Integer, _
          ByVal dwFlags As Integer) As Boolean

    Public Sub New()
        InitializeComponent()
        ' PictureBox1_MouseDown has no Handles clause, so it is wired here; it begins the drag
        ' that PictureBox1_MouseMove follows.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub ProductStorage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fades the window in over 200 ms.
        AnimateWindow(Handle, 200, AW_ACTIVATE + AW_BLEND)
        Me.UpdateStyles()
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
        date_ruku.Value = Now
    End Sub

    ''' <summary>
    ''' Scans column 1, which holds the product number, and stops at the first match. ButtonX8 uses
    ''' it to keep a product from appearing twice on one receipt.
    ''' </summary>
    Public Function checkname(ByVal productid As String) As Boolean
        Dim bl As Boolean = False
        For Each row As DataGridViewRow In DataGridViewX1.Rows
            If productid = row.Cells(1).Value Then
                bl = True
                Exit For
            End If
        Next
        Return bl
    End Function
    Public Sub SetOperator(ByVal czy As String)
        caozuoyuan1 = czy
    End Sub

    ''' <summary>
    ''' Saves in three passes: lines to StorageList, stock and price to PRODUCT_INFO, then the
    ''' header to RecordStorage. Each local insert is also queued for upload through AddSQL, and
    ''' each stock update, for its product, through MkUtilities.UpdateSQL.
    ''' </summary>
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        Dim ffhs As Hashtable
        If DataGridViewX1.Rows.Count > 0 Then
            For Each row As DataGridViewRow In DataGridViewX1.Rows   '保存入库商品信息
                ffhs = New Hashtable
                ' The cell indexes follow the layout LoadVwList writes: receipt no, product no,
                ' name, category, sale price, unit, quantity and purchase price.
                ffhs.Add("NO_SINGEL_STORAGE", row.Cells(0).Value)
                ffhs.Add("STORAGE_NO", row.Cells(1).Value)
                ffhs.Add("GOODS_NAME", row.Cells(2).Value)
                ffhs.Add("GOODS_CATEGORIES", row.Cells(3).Value)
                ffhs.Add("STORAGE_PRICE", row.Cells(4).Value)
                ffhs.Add("STORAGE_UNITS", row.Cells(5).Value)
                ffhs.Add("GOODS_QUANTITY", row.Cells(6).Value)
                ffhs.Add("Purchase_PRICE", row.Cells(7).Value)
                ' The same hashtable goes to AddSQL after the local insert, and AddSQL adds office
                ' keys to it by reference, so the local row never carries those keys.
                myff.Add(ffhs)
                Me.AddSQL("StorageList", ffhs, "")
            Next
            ffhs = Nothing
        Else
            MsgBox("    请添加商品！   ", MsgBoxStyle.Information, "入库提醒")
            Exit Sub
        End If
        Dim shps As New DataTable
        Dim pis As Hashtable
        If DataGridViewX1.Rows.Count > 0 Then
            For Each row As DataGridViewRow In DataGridViewX1.Rows
                ' Single quotes are doubled so the number stays one literal; ab'c becomes 'ab''c'.
                ' The product must exist in PRODUCT_INFO, or Rows(0) below throws.
                shps = mypi.Find("", "PRODUCT_NO ='" & Replace(CStr(row.Cells(1).Value), "'", "''") & "'", "")
                pis = New Hashtable
                ' The quantity may be negative for a deduction: current stock 10 with quantity -3
                ' stores 7.
                Dim stockn As Integer = row.Cells(6).Value + shps.Rows(0)("STOCK_NUM")
                Dim dj As Double = row.Cells(7).Value
                pis.Add("STOCK_NUM", stockn)
                pis.Add("Purchase_PRICE", dj)
                mypi.Update(pis, "PRODUCT_NO ='" & Replace(CStr(row.Cells(1).Value), "'", "''") & "'")
                MkUtilities.UpdateSQL("PRODUCT_INFO", pis, "PRODUCT_NO ='" & Replace(CStr(row.Cells(1).Value), "'", "''") & "'", "", True)
            Next
            pis = Nothing
        End If


        Dim bfs As New Hashtable
        bfs.Add("NO_SINGEL_STORAGE", ordno)
        bfs.Add("STORAGE_DATE", CStr(Me.date_ruku.Value))
        bfs.Add("STORAGE_NO1", Me.ProductNoBox.Text)
        bfs.Add("WAREHOUSE_NO", Me.TextBoxX1.Text)
        bfs.Add("STORAGE_WAY", Me.TextBoxX4.Text)
        bfs.Add("COMPANY_DEPARTMENTS", Me.UnitBox.Text)
        bfs.Add("PRICE_TOTAL", 0)
        bfs.Add("OPERATOR_ID", caozuoyuan1)
        bfs.Add("REMARKS", Me.PRODUCT_DJ.Text)
        mybf.Add(bfs)
        Me.AddSQL("RecordStorage", bfs, "")
        MsgBox("    商品(" & Me.shangping.Text & ")入库成功！" & vbCrLf & vbCrLf & "    点击【确定】后，可以继续添加商品入库信息！   ", MsgBoxStyle.Information, "商品入库")
        DataGridViewX1.Rows.Clear()
        ' Receipt numbers are created only here and at construction, so the next receipt's rows
        ' get a fresh value.
        ordno = CreateFormNo()
        shangping.Text = ""
        ProductNoBox.Text = ""
        IntegerInput1.Text = ""
        IntegerInput2.Value = 0
        STOCK_NUM.Value = 0


    End Sub

    ''' <summary>
    ''' STOCK_NUM1 keeps the product's current stock as the limit ButtonX8 checks deductions
    ''' against, while STOCK_NUM is then edited as the quantity to book. Empty price fields fall
    ''' back to 0.
    ''' </summary>
    Private Sub sy_SelectServer(ByVal Product As System.Data.DataRow) Handles myform.SelectServer
        STOCK_NUM.Value = Product("STOCK_NUM").ToString()
        STOCK_NUM1.Value = Product("STOCK_NUM").ToString()
        shangping.Text = Product("PRODUCT_NAME").ToString()
        ProductNoBox.Text = Product("PRODUCT_NO").ToString()
        If Product("Purchase_PRICE").ToString() <> "" Then
            IntegerInput2.Value = Product("Purchase_PRICE").ToString()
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
            SaleUnitBox.Text = Product("STORAGE_UNITS").ToString()
        Else
            SaleUnitBox.Text = ""
        End If

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        myform.ShowDialog()
    End Sub


    ''' <summary>
    ''' The fields are zero padded, so the length is fixed. For example, hour 9, minute 5, second
    ''' 7 and millisecond 30 contribute "090507030".
    ''' </summary>
    Public Function CreateFormNo() As String
        ' The result is always 17 digits and sorts in time order as a string; two calls in the
        ' same millisecond give the same number.
        Return Now.ToString("yyyyMMddHHmmssfff")
    End Function


    Public Sub LoadVwList()
        ' The count is read before Add, so it is the new row's index: with 2 rows present the new
        ' row is index 2.
        Dim kk As Integer = DataGridViewX1.Rows.Count
        Dim mybf1 As New DataTable
        DataGridViewX1.Rows.Add()
        With DataGridViewX1.Rows(kk)
            .Cells(0).Value = ordno
            .Cells(1).Value = Me.ProductNoBox.Text
            .Cells(2).Value = Me.shangping.Text
            .Cells(3).Value = Me.fenlei.Text
            .Cells(4).Value = Me.IntegerInput1.Text
            .Cells(5).Value = SaleUnitBox.Text
            .Cells(6).Value = Me.STOCK_NUM.Value
            .Cells(7).Value = Me.IntegerInput2.Value
        End With
        mybf1 = Nothing
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        If shangping.Text.Trim.Length = 0 Then
            MsgBox("    请选择商品！   ", MsgBoxStyle.Information, "入库提醒")
            shangping.Focus()
            Exit Sub
        End If
        If checkname(ProductNoBox.Text.Trim) Then
            MsgBox("    添加商品重复,请重新选择！   ", MsgBoxStyle.Information, "错误提示")
            Exit Sub
        End If
        '判断出库单中添加的数量是否超出库存数
        If Math.Sign(Me.STOCK_NUM.Value) < 0 AndAlso Math.Abs(Me.STOCK_NUM.Value) > Me.STOCK_NUM1.Value Then
            MsgBox("    对不起，您输入的扣减商品数量超出库存范围！   ", MsgBoxStyle.Information, "错误提醒！")
            Me.STOCK_NUM.Value = 0
            Exit Sub
        End If
        LoadVwList()
    End Sub

    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        If DataGridViewX1.SelectedRows.Count > 0 Then
            ' Only the first selected row is removed, even when several are selected.
            DataGridViewX1.Rows.Remove(DataGridViewX1.SelectedRows(0))
        Else
            MsgBox("    没有要删除的项！   ", MsgBoxStyle.Information, "删除提醒")
            Exit Sub
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Fades out over 100 ms before closing; PictureBox4 and PictureBox5 both close the form.
        AnimateWindow(Handle, 100, AW_HIDE + AW_BLEND)
        Close()
    End Sub
    ''' <summary>
    ''' Reads the registration info through MkUtilities.Sn; when it returns Nothing, nothing is
    ''' queued. Otherwise Head_Office, Branch_Office and Site_No are added to the caller's
    ''' hashtable, CCreateSQl turns it into SQL text, and the text is queued with a member type that
    ''' depends on whether Branch_Office1 was given. Hashtable.Add throws on an existing key, so the
    ''' same table cannot pass through twice.
    ''' </summary>
    Public Sub AddSQL(ByVal SysName As String, ByRef SysData As Hashtable, ByVal Branch_Office1 As String)

        Dim ip = MkUtilities.Sn(MkUtilities.loadSysInfo()("Reg_No").ToString())
        If ip Is Nothing Then

        Else
            SysData.Add("Head_Office", ip("Head_Office").ToString())
            SysData.Add("Branch_Office", ip("Branch_Office").ToString())
            SysData.Add("Site_No", ip("Site_No").ToString())
            If Branch_Office1 <> "" And Not SysData.ContainsKey("Branch_Office1") Then
                SysData.Add("Branch_Office1", Branch_Office1)
            End If
            Dim hbsql As New CallaFen.CCreateSQl(SysName, True)
            Dim sql As String = hbsql.Add(SysData)
            If Branch_Office1 <> "" Then
                AddSQL(sql, "跨店会员")
            Else
                AddSQL(sql, "本店会员")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Queues one SQL text as an unsent Sys_SendData row, stamped with the current time as a
    ''' string.
    ''' </summary>
    Public Sub AddSQL(ByVal SQL As String, ByVal MemberType As String)
        Dim sqldb As New TableDatabase(OleConn, "Sys_SendData")
        Dim sqlx As New Hashtable
        sqlx.Add("SendData", SQL)
        sqlx.Add("AddDate", Now().ToString())
        sqlx.Add("IsSend", 0)
        sqlx.Add("MemberType", MemberType)
        sqldb.Add(sqlx)
        sqldb = Nothing
    End Sub

    ''' <summary>
    ''' Works like the two-argument overload but also records the head and branch office on the
    ''' queued row.
    ''' </summary>
    Public Sub AddSQL(ByVal SQL As String, ByVal MemberType As String, ByVal Head_Office As String, ByVal Branch_Office As String)
        Dim sqldb As New TableDatabase(OleConn, "Sys_SendData")
        Dim sqlx As New Hashtable
        sqlx.Add("SendData", SQL)
        sqlx.Add("AddDate", Now().ToString())
        sqlx.Add("IsSend", 0)
        sqlx.Add("MemberType", MemberType)
        sqlx.Add("Head_Office", Head_Office)
        sqlx.Add("Branch_Office", Branch_Office)
        sqldb.Add(sqlx)
        sqldb = Nothing
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim tmpPoint As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' Converts the pointer position to screen coordinates, then subtracts the grab point
            ' and the caption and border heights. With a converted point of (500,300), a grab at
            ' (20,10), a caption of 23 and a border of 1, the form moves to (480,266).
            tmpPoint.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = tmpPoint
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' PictureBox5 turns visible while the pointer is over it or over PictureBox4, and hides when
    ''' the pointer leaves it.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub


    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub


End Class
