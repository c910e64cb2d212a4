' Lets the user pick service products from one or more product groups and passes the chosen
' product codes back through two events. Showtaocan clears the list and calls loadlv once per
' group. loadlv queries the product view and uses shaixuan to mark each row as already chosen when
' its code is in the comma-separated list passed in. The OK button or a double-click raises both
' events, with either the single selected code or the checked codes joined by chazhao, and then
' closes the form; rows marked "已选" are refused.
Imports CallaFen

Imports System.Data.OleDb
Public Class taocanxuanze
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Bound to the shared OleConn and the product view; loadlv's only data source.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(OleConn, "View_Product_Info")
    Public Event taocanlei(ByVal Product1 As String)
    Public Event taocanzengsong(ByVal Product2 As String)
    ''' <summary>
    ''' Written by shaixuan and read by loadlv right after each call. bianhao holds the comma-joined
    ''' codes built by chazhao.
    ''' </summary>
    Dim shaixuanchongfu As Boolean = False
    Dim bianhao As String = ""
    Dim i As Integer

    Private Sub taocanxuanze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Public Sub loadlv(ByVal taocanID As Integer, ByVal taocanNO2 As String)
        Dim i As Integer
        Dim itm As ListViewItem
        Dim mytable As New DataTable()
        ' Keeps only rows of the given group whose PRODUCT_Type is '服务'. The group id is
        ' concatenated into the filter as a number.
        mytable = mydb.Find("", "PRODUCT_GROUP_ID=" & taocanID & " and PRODUCT_Type='服务'", "")
        If mytable.Rows.Count > 0 Then
            For i = 0 To mytable.Rows.Count - 1
                itm = New ListViewItem
                itm.Text = mytable.Rows(i)("PRODUCT_NO").ToString
                itm.SubItems.Add(mytable.Rows(i)("PRODUCT_NAME").ToString)
                itm.SubItems.Add(mytable.Rows(i)("GROUP_NAME").ToString)
                itm.SubItems.Add(mytable.Rows(i)("SALE_PRICE").ToString)
                itm.SubItems.Add(mytable.Rows(i)("STOCK_NUM").ToString)
                itm.SubItems.Add(mytable.Rows(i)("Purchase_PRICE").ToString)
                ' Sets shaixuanchongfu for this row's code, which decides the seventh column
                ' below.
                shaixuan(mytable.Rows(i)("PRODUCT_NO").ToString, taocanNO2)
                If shaixuanchongfu = True Then
                    itm.SubItems.Add("已选")
                    ' Sub-item 6 is the status column that the button and double-click handlers
                    ' test for "已选" or "未选".
                    itm.SubItems.Item(6).ForeColor = Color.Red
                Else
                    itm.SubItems.Add("未选")
                End If
                ' Each item keeps its whole DataRow in Tag.
                itm.Tag = mytable.Rows(i)
                Me.ListViewEx1.Items.Add(itm)
            Next
            mytable = Nothing
            itm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Splits the chosen list on commas and stops at the first exact match. For example, "P01"
    ''' against "P03,P01" sets the flag True. A space after a comma would stop " P01" from matching.
    ''' </summary>
    Public Sub shaixuan(ByVal shaixuan1 As String, ByVal taocanNO2 As String)
        If taocanNO2 <> "" Then
            Dim chosenNo As String
            Dim chosenNos() As String = taocanNO2.Split(","c)
            shaixuanchongfu = False
            For Each chosenNo In chosenNos
                If shaixuan1 = chosenNo Then
                    shaixuanchongfu = True
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Public Sub Showtaocan(ByVal taocanID1 As String, ByVal taocanNO1 As String)
        Dim groupIdText As String
        Dim groupIdTexts() As String = taocanID1.Split(","c)
        ' The list is cleared once here, so every group's services stay listed.
        ListViewEx1.Items.Clear()
        For Each groupIdText In groupIdTexts
            ' Val reads the leading number of each piece, so "3,5" loads group 3, then group 5.
            loadlv(CInt(Val(groupIdText)), taocanNO1)
        Next
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim guogoushu As Integer
        ' A highlighted row takes precedence over any check boxes. Only when nothing is selected
        ' are the checked rows used.
        If (Me.ListViewEx1.SelectedItems.Count > 0) Then
            If Me.ListViewEx1.SelectedItems(0).SubItems.Item(6).Text = "未选" Then
                RaiseEvent taocanlei(Me.ListViewEx1.SelectedItems(0).Text)
                RaiseEvent taocanzengsong(Me.ListViewEx1.SelectedItems(0).Text)
                Me.Close()
            Else
                MsgBox("   该项目已存在，不能重复选择！   ", MsgBoxStyle.Information, "选择错误")
            End If
        ElseIf Me.ListViewEx1.CheckedItems.Count > 0 Then
            guogoushu = 0
            ' Uses the shared field i. Any checked row already marked "已选" rejects the whole
            ' batch.
            For i = 0 To Me.ListViewEx1.Items.Count - 1
                If Me.ListViewEx1.Items.Item(i).Checked = True Then
                    If Me.ListViewEx1.Items.Item(i).SubItems.Item(6).Text = "已选" Then
                        guogoushu = guogoushu + 1
                    End If
                End If
            Next
            If guogoushu > 0 Then
                MsgBox("   该项目已存在，不能重复选择！   ", MsgBoxStyle.Information, "选择错误")
            Else
                Call chazhao()
                ' Both events receive the same value, here the joined codes such as "A1,B2".
                RaiseEvent taocanlei(bianhao)
                RaiseEvent taocanzengsong(bianhao)
                Me.Close()
            End If
        Else
            MsgBox("   您没有勾选服务，请重新选择！   ", MsgBoxStyle.Information, "选择错误")
        End If
    End Sub

    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If (Me.ListViewEx1.SelectedItems.Count > 0) Then
            If Me.ListViewEx1.SelectedItems(0).SubItems.Item(6).Text = "已选" Then
                MsgBox("   该项目已存在，不能重复选择！   ", MsgBoxStyle.Information, "选择错误")
            Else
                chazhao()
                ' Both events carry only the highlighted row's code.
                RaiseEvent taocanlei(Me.ListViewEx1.SelectedItems(0).Text)
                RaiseEvent taocanzengsong(Me.ListViewEx1.SelectedItems(0).Text)
                Me.Close()
            End If
        End If
    End Sub

    Public Sub chazhao()
        Dim shaixuanNO As String = ""
        For i = 0 To Me.ListViewEx1.Items.Count - 1
            If Me.ListViewEx1.Items.Item(i).Checked = True Then
                shaixuanNO = shaixuanNO & "," & Me.ListViewEx1.Items.Item(i).SubItems.Item(0).Text
            End If
        Next
        ' Drops the leading comma. Checked codes A1 and B2 build ",A1,B2", which becomes "A1,B2".
        ' With nothing checked, the result is empty.
        bianhao = Mid(shaixuanNO, 2, Len(shaixuanNO))
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
