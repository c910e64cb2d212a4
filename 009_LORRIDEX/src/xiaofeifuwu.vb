' Shows a member's single-item services and packages, and reports the one picked to the caller
' through events before the form closes. The member ID must be set first. Load then opens the
' shared MK.OleConn. It fills ListViewEx1 with searched services that match the member's charge
' records, which taocancongfubc gathers into bccf, and fills ListViewEx2 with the member's
' packages. Selecting a package fills ListViewEx3 through Loadtaocanlei. The click handlers read
' values back from fixed sub-item columns, so the column order in each loader must stay in step
' with them.
Imports System.Data.OleDb
Imports CallaFen
Public Class xiaofeifuwu

    ''' <summary>
    ''' Raised with the chosen View_Product_Info row and its remaining times, taken from column 7 of
    ''' ListViewEx1.
    ''' </summary>
    Public Event xiaofei(ByVal Product As DataRow, ByVal dxcs As Integer)
    ''' <summary>
    ''' Raised with a ListViewEx3 row plus its status text (column 6) and classification text
    ''' (column 7).
    ''' </summary>
    Public Event xiaofei1(ByVal Product1 As DataRow, ByVal Product3 As String, ByVal fenlei As String)
    ''' <summary>
    ''' Raised right after xiaofei1 with the package row last selected in ListViewEx2.
    ''' </summary>
    Public Event taocan(ByVal Product2 As DataRow)

    ''' <summary>
    ''' Product view used by the service search and by the package fallback in Loadtaocanlei; it
    ''' shares the MK.OleConn connection.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "View_Product_Info")

	''' <summary>
	''' One row per CHARGE_COUNT record, with columns: 0 group ID, 1 member ID, 2 product info ID, 3
	''' product number, 4 remaining times, 5 classification. It is Nothing when the member has no
	''' such records.
	''' </summary>
	Dim bccf(,) As String 
	Dim m As Integer
	Dim huiyuanIDhao As Integer '会员ID
	''' <summary>
	''' Set by the ListViewEx2 selection handler and passed on unchanged in the taocan event.
	''' </summary>
	Dim taocanxuanzong As DataRow   
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Load opens this same connection if it is closed, so each open of the form pairs with a
        ' close when it is disposed.
        If MK.OleConn.State = ConnectionState.Open Then MK.OleConn.Close()

    End Sub
    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection must be open before the two loaders run, because both query through it.
        If MK.OleConn.State = ConnectionState.Closed Then MK.OleConn.Open()
        LoadProductList()
        Loadtaocan()
        PRODUCT_NO.Focus()
    End Sub
   

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        LoadProductList()
    End Sub
    Public Sub LoadProductList()
        ' The search box is matched against number or name, with apostrophes doubled. For example
        ' O'K becomes O''K. An empty box gives '%%', which matches every service.
        Dim dt As DataTable = mydb.Find("", " (PRODUCT_NO like '%" + PRODUCT_NO.Text.Replace("'", "''") + "%' or PRODUCT_NAME like  '%" + PRODUCT_NO.Text.Replace("'", "''") + "%') and  PRODUCT_Type='服务'", "")

        ListViewEx1.Items.Clear()
        Dim i As Integer
		Dim li As ListViewItem
		' bccf is rebuilt on every search, so the list reflects the current charge records.
		taocancongfubc()
		' With no charge records, Label5 is shown and the list stays empty. ButtonX1 keeps
		' whatever visibility it had before.
		If bccf Is Nothing Then
			Label5.Visible = True
		Else
			Label5.Visible = False
			Dim chargeRow As Integer
			Dim lastChargeRow As Integer
			' UBound on the first dimension gives the last record index, for example 2 for three
			' records.
			lastChargeRow = UBound(bccf)
			For chargeRow = 0 To lastChargeRow
				' A product is added once for each charge record that carries its PRODUCT_INFO_ID.
				' The list order follows bccf, not the search result.
				For i = 0 To dt.Rows.Count - 1
					If bccf(chargeRow, 2) = dt.Rows(i).Item("PRODUCT_INFO_ID").ToString Then
						li = New ListViewItem
						li.Text = dt.Rows(i).Item("PRODUCT_GROUP_ID")
                        li.SubItems.Add(dt.Rows(i)("PRODUCT_NO"))
                        li.SubItems.Add(dt.Rows(i)("PRODUCT_NAME"))
                        li.SubItems.Add(dt.Rows(i)("GROUP_NAME"))
                        li.SubItems.Add(dt.Rows(i)("SALE_PRICE"))
                        li.SubItems.Add(dt.Rows(i)("STOCK_NUM"))
                        li.SubItems.Add(dt.Rows(i).Item("Purchase_PRICE").ToString)
                        ' Column 7 holds the remaining times, which ButtonX1 and the double-click
                        ' parse with CInt.
                        li.SubItems.Add(bccf(chargeRow, 4))

                        li.Tag = dt.Rows(i)
                        ListViewEx1.Items.Add(li)
					End If
				Next
			Next
			' Selecting the first item lets the confirm button act at once. The button is hidden
			' when nothing matched.
			If ListViewEx1.Items.Count > 0 Then
				ListViewEx1.Items.Item(0).Selected = True
                ButtonX1.Visible = True
            Else
				ButtonX1.Visible = False
			End If
            dt = Nothing
			li = Nothing
		End If
		
	End Sub
	
	Sub taocancongfubc()
		
		Dim db As New callaFen.CallaFen(mk.OleConn,"CHARGE_COUNT")
        ' Only records of the current member whose classification is 按单项 or null are kept.
        Dim dt As DataTable =db.Find("","Member_ID="& huiyuanIDhao & "And (Recharge_classification ='" & "按单项" & "' Or Recharge_classification is null)","")
		
		If dt.Rows.Count>0 Then
			Dim i As Integer
			' Sized to (rows-1, 5), giving the six columns filled below.
			Redim bccf(dt.Rows.Count - 1,5)
			For  i=0 to dt.Rows.Count-1
				m=i
				
					bccf(m, 0) = dt.Rows(i).Item("PRODUCT_GROUP_ID").ToString
        bccf(m, 1) = dt.Rows(i).Item("Member_ID").ToString
        bccf(m, 2) = dt.Rows(i).Item("Product_Info_ID").ToString
        bccf(m, 3) = dt.Rows(i).Item("PRODUCT_NO").ToString
        bccf(m, 4) = dt.Rows(i).Item("LEAVING_DEAL_TIMES").ToString
        bccf(m, 5) = dt.Rows(i).Item("Recharge_classification").ToString
				
			Next
		else
			ReDim bccf(-1, -1)
            ' LoadProductList tests bccf for Nothing to detect the no-record case.
            bccf = Nothing
		End If
 
	End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If ListViewEx1.SelectedItems.Count > 0 Then
            ' The form closes only after the event's handlers have returned.
            RaiseEvent xiaofei(ListViewEx1.SelectedItems(0).Tag, CInt(ListViewEx1.SelectedItems(0).SubItems(7).Text))
            Me.Close()
        End If
    End Sub

    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent xiaofei(ListViewEx1.SelectedItems(0).Tag, CInt(ListViewEx1.SelectedItems(0).SubItems(7).Text))
            Me.Close()
        End If
    End Sub

    Sub Loadtaocan()
		
        ' Packages are read from Package_table and filtered by member ID and by the TextBoxX1 text
        ' in GROUP_NAME.
        Dim db As New callaFen.CallaFen(mk.OleConn, "Package_table")
        Dim dq As DataTable
        Dim ds As DataTable
        Dim i As Integer
        Dim li As ListViewItem
		listviewex2.Items.Clear()
        ' Two queries: 充套餐 rows first, then 赠送 rows, so recharge packages are listed above gifted
        ' ones.
        dq = db.Find("", "Member_ID ='" + CStr(huiyuanIDhao) + "'and GROUP_NAME like  '%" + TextBoxX1.Text.Replace("'", "''") + "%'and  Recharge_classification='充套餐'","")
		ds = db.Find("", "Member_ID ='" + CStr(huiyuanIDhao) + "'and GROUP_NAME like  '%" + TextBoxX1.Text.Replace("'", "''") + "%'and  Recharge_classification='赠送' ","")
		
		If  dq.Rows.Count > 0 Then
			For i = 0 To dq.Rows.Count - 1
                li = New ListViewItem
                li.Text = dq.Rows(i)("PRODUCT_GROUP_ID")
                li.SubItems.Add(dq.Rows(i)("Package_HISTORY_NO").ToString)
                li.SubItems.Add(dq.Rows(i)("FW_Number").ToString)
                li.SubItems.Add(dq.Rows(i)("GROUP_NAME").ToString)
                li.SubItems.Add(dq.Rows(i)("Recharge_classification").ToString)
                li.SubItems.Add(dq.Rows(i)("Package_number_of").ToString)
                ' The row is kept in Tag for the ListViewEx2 selection handler, which reads
                ' Recharge_classification, Package_HISTORY_NO and PRODUCT_GROUP_ID from it.
                li.Tag = dq.Rows(i)
                listviewex2.Items.Add(li)
			Next
			dq=Nothing
		End If
        If ds.Rows.Count > 0 Then
			For i = 0 To ds.Rows.Count - 1
                li = New ListViewItem
                li.Text = ds.Rows(i)("PRODUCT_GROUP_ID")
                li.SubItems.Add(ds.Rows(i)("Package_HISTORY_NO").ToString)
                li.SubItems.Add(ds.Rows(i)("FW_Number").ToString)
                li.SubItems.Add(ds.Rows(i)("GROUP_NAME").ToString)
                li.SubItems.Add(ds.Rows(i)("Recharge_classification").ToString)
                li.SubItems.Add(ds.Rows(i)("Package_number_of").ToString)
                li.Tag = ds.Rows(i)
                listviewex2.Items.Add(li)
			Next
			ds=Nothing
		End If
		
		li=Nothing
		
    End Sub

    ''' <summary>
    ''' This fills ListViewEx3 with the items of one package. When charge records exist for the
    ''' history number, member and classification, it lists them as 已被充值 with their remaining times.
    ''' Otherwise it lists every service in group feileiID as 未充值 with 0 times. The Tag therefore
    ''' holds a View_CHARGE_COUNT row in the first case and a View_Product_Info row in the second.
    ''' </summary>
    Public Sub Loadtaocanlei(ByVal xuliehao As String, ByVal huiyuanID As Integer, ByVal fenlei As String, ByVal feileiID As Integer)
		
	
        Dim db As New callaFen.CallaFen(mk.OleConn, "View_CHARGE_COUNT")
        Dim dr As DataTable = db.Find("", " Package_HISTORY_NO='" + xuliehao.Replace("'", "''") + "'and Member_ID=" + CStr(huiyuanID) + "and Recharge_classification='" + fenlei.Replace("'", "''") + "'", "")
        Dim i As Integer
		Dim li As ListViewItem
		ListviewEx3.Items.Clear()
		If 	dr.Rows.Count > 0 Then
			For i = 0 To dr.Rows.Count - 1
                li = New ListViewItem
                li.Text = dr.Rows(i).Item("CHARGE_COUNT_ID")
                li.SubItems.Add(dr.Rows(i).Item("PRODUCT_GROUP_ID").ToString)
                li.SubItems.Add(dr.Rows(i).Item("PRODUCT_NO").ToString)
                li.SubItems.Add(dr.Rows(i).Item("PRODUCT_NAME").ToString)
                li.SubItems.Add(dr.Rows(i).Item("Purchase_PRICE").ToString)
                li.SubItems.Add(dr.Rows(i).Item("LEAVING_DEAL_TIMES").ToString)
                ' Column 6 is the status and column 7 the classification; both are sent in
                ' xiaofei1.
                li.SubItems.Add("已被充值")
                li.SubItems.Add(dr.Rows(i).Item("Recharge_classification").ToString)
                li.SubItems.Add(dr.Rows(i).Item("SALE_PRICE").ToString)
                li.SubItems.Add(dr.Rows(i).Item("STOCK_NUM").ToString)
                li.Tag = dr.Rows(i)
                ListviewEx3.Items.Add(li)
			Next
			If ListviewEx3.Items.Count > 0 Then
				ListviewEx3.Items.Item(0).Selected = True
                ButtonX6.Visible = True
            Else
				ButtonX6.Visible = False
			End If
			
            dr = Nothing
			li=Nothing
		Else
            ' Fallback: no charge records for this package, so the group's service products are
            ' offered instead.
            dr = mydb.Find("", "PRODUCT_GROUP_ID=" + CStr(feileiID) + " and  PRODUCT_Type='服务'", "")
            ListviewEx3.Items.Clear()
			For i=0 To dr.Rows.Count  - 1
                li = New ListViewItem
                li.Text = dr.Rows(i).Item("PRODUCT_INFO_ID")
                li.SubItems.Add(dr.Rows(i).Item("PRODUCT_GROUP_ID").ToString)
                li.SubItems.Add(dr.Rows(i).Item("PRODUCT_NO").ToString)
                li.SubItems.Add(dr.Rows(i).Item("PRODUCT_NAME").ToString)
                li.SubItems.Add(dr.Rows(i).Item("Purchase_PRICE").ToString)
				' The remaining times are 0 for products not yet charged.
				li.SubItems.Add(0)
                li.SubItems.Add("未充值")
                ' Index 6 is the status sub-item just added. Red marks it as uncharged.
                li.SubItems(6).ForeColor = Color.Red
				' The classification passed in is shown here, because these product rows have none
				' of their own.
				li.SubItems.Add(fenlei)
                li.SubItems.Add(dr.Rows(i).Item("SALE_PRICE").ToString)
                li.SubItems.Add(dr.Rows(i).Item("STOCK_NUM").ToString)
                li.Tag = dr.Rows(i)
                ListviewEx3.Items.Add(li)
			Next
			If ListviewEx3.Items.Count > 0 Then
				ListviewEx3.Items.Item(0).Selected = True
                ButtonX6.Visible = True
            Else
				ButtonX6.Visible = False
			End If
            dr = Nothing
			li=Nothing
		End If
		

    End Sub

    ''' <summary>
    ''' Must be called before the form loads, because Load queries with huiyuanIDhao, which is 0
    ''' until set.
    ''' </summary>
    Public Sub huiyuanID(ByVal memberId As Integer)
        huiyuanIDhao = memberId
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        Loadtaocan()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.Close()
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        If ListViewEx3.SelectedItems.Count > 0 Then
            RaiseEvent xiaofei1(ListViewEx3.SelectedItems(0).Tag, ListViewEx3.SelectedItems(0).SubItems(6).Text, ListViewEx3.SelectedItems(0).SubItems(7).Text)
            ' xiaofei1 is raised before taocan, so handlers get the item before its package.
            RaiseEvent taocan(taocanxuanzong)
            Me.Close()
        End If
    End Sub

    Private Sub ListViewEx2_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx2.ItemSelectionChanged
        ' ItemSelectionChanged also fires on deselection; the count check skips the moment when
        ' nothing is selected.
        If sender.SelectedItems.Count > 0 Then
            taocanxuanzong = sender.SelectedItems(0).tag
            If CType(sender.SelectedItems(0).tag, DataRow)("Recharge_classification").ToString = "充套餐" Then
                ' 充套餐 packages have their items stored under the classification 按套餐, so that value
                ' is searched instead of the package's own one.
                Loadtaocanlei(CType(sender.SelectedItems(0).tag, DataRow)("Package_HISTORY_NO").ToString, huiyuanIDhao, "按套餐", CInt(CType(sender.SelectedItems(0).tag, DataRow)("PRODUCT_GROUP_ID").ToString))
            Else
                ' Other packages, such as 赠送, search with their own classification.
                Loadtaocanlei(CType(sender.SelectedItems(0).tag, DataRow)("Package_HISTORY_NO").ToString, huiyuanIDhao, CType(sender.SelectedItems(0).tag, DataRow)("Recharge_classification").ToString, CInt(CType(sender.SelectedItems(0).tag, DataRow)("PRODUCT_GROUP_ID").ToString))
            End If

        End If
    End Sub

    Private Sub ListViewEx3_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx3.MouseDoubleClick
        If ListviewEx3.SelectedItems.Count > 0 Then
            ' Same path as ButtonX6, reached by double-click.
            RaiseEvent xiaofei1(ListviewEx3.SelectedItems(0).Tag, ListviewEx3.SelectedItems(0).SubItems(6).Text, ListviewEx3.SelectedItems(0).SubItems(7).Text)
            RaiseEvent taocan(taocanxuanzong)
            Me.Close()
        End If
    End Sub

  
End Class
