''' <summary>
''' 查询消费记录 on the return (退货) pages of Consume and Consume1 (ButtonX16): the member's purchase
''' lines from View_Deal_Detail, all of them when no product code or barcode was typed, otherwise
''' those of that product. The product already chosen for the return is preselected.
''' </summary>
Public Class Records_Check
    Private CurrMember As DataRow
    Private productNo As String = ""
    Private returnProductNo As String = ""

    Public Sub ShowForm(ByVal member As DataRow)
        CurrMember = member
    End Sub

    ''' <summary>
    ''' productNo is what was typed (code or barcode, "" for all); returnProductNo is the
    ''' PRODUCT_NO of the product chosen for the return.
    ''' </summary>
    Public Sub showform1(ByVal productNo As String, ByVal returnProductNo As String)
        Me.productNo = productNo
        Me.returnProductNo = returnProductNo
    End Sub

    ' The one instance of each caller is shown again for each query, and Load runs only once.
    Private Sub Records_Check_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then LoadRecords()
    End Sub

    Public Sub LoadRecords()
        ListViewEx1.Items.Clear()
        If CurrMember Is Nothing Then
            Label1.Text = "会员："
            MsgBox("   请先选择会员！   ", MsgBoxStyle.Information, "记录查询提示")
            Exit Sub
        End If
        Label1.Text = "会员：" & CurrMember("MEMBER_NAME").ToString
        Dim sql As String = "select * from View_Deal_Detail where DEAL_DETAIL.MEMBER_NO=?"
        Dim cmd As New OleDbCommand()
        cmd.Connection = New OleDbConnection(MK.Connstr)
        cmd.Parameters.Add(New OleDbParameter).Value = CurrMember("MEMBER_ID")
        If productNo <> "" Then
            sql = sql & " and (PRODUCT_NO=? or Bar_Code=?)"
            cmd.Parameters.Add(New OleDbParameter).Value = productNo
            cmd.Parameters.Add(New OleDbParameter).Value = productNo
        End If
        cmd.CommandText = sql & " order by DEAL_DATETIME desc"
        Dim da As New OleDbDataAdapter()
        da.SelectCommand = cmd
        Dim dt As New DataTable
        da.Fill(dt)

        For Each dr As DataRow In dt.Rows
            Dim li As New ListViewItem(dr("DEAL_DATETIME").ToString)
            li.SubItems.Add(dr("PRODUCT_NO").ToString)
            li.SubItems.Add(dr("Bar_Code").ToString)
            li.SubItems.Add(dr("PRODUCT_NAME").ToString)
            li.SubItems.Add(dr("DEAR_PRICE").ToString)
            li.SubItems.Add(dr("BUY_COUNT").ToString)
            li.SubItems.Add(dr("TOTAL_PRICE").ToString)
            li.SubItems.Add(dr("SHOPPING_GUIDE_NAME").ToString)
            li.Tag = dr
            li.Selected = returnProductNo <> "" And dr("PRODUCT_NO").ToString = returnProductNo
            ListViewEx1.Items.Add(li)
        Next
        If ListViewEx1.Items.Count = 0 Then
            MsgBox("   没有找到该会员的消费记录！   ", MsgBoxStyle.Information, "记录查询提示")
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
