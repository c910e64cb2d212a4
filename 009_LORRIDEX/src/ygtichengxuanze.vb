' Shows a picker listing guide records and hands the chosen GUIDE_IDs back to the caller through
' the ticheng event. The caller supplies a comma-separated list of guide numbers that are already
' taken. loadlv checks each row against that list with congfu, which answers through the shared
' shaixuanchongfu flag, and labels the row taken or free. Picking one highlighted row or several
' checked rows raises the event and closes the form, unless a picked row is taken.
Imports System.Data.SqlClient
Imports System.Data
Imports CallaFen
Public Class ygtichengxuanze
    Inherits DevComponents.DotNetBar.Office2007Form
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "SHOPPING_GUIDE")
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow
    ''' <summary>
    ''' Carries one GUIDE_ID for a highlighted or double-clicked row, or the checked rows' GUIDE_IDs
    ''' joined by commas, e.g. "3,7".
    ''' </summary>
    Public Event ticheng(ByVal Product As String)
    ''' <summary>
    ''' Written by congfu and read by loadlv straight after each call, so it holds the answer for
    ''' the row just checked.
    ''' </summary>
    Dim shaixuanchongfu As Boolean
    Dim guideNames As String = ""
    Dim guideIds As String = ""
    Dim i As Integer
    ''' <summary>
    ''' Comma-separated guide numbers already chosen, set through yuangongNO and read by Load and by
    ''' the search button.
    ''' </summary>
    Dim ygNO1 As String = ""
    Private Sub yuangongxuanze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Open Then MK.OleConn.Close()
        Dim mx As New DataTable
        mx = mydb.Find("", "", "")

        loadlv(mx, ygNO1)
    End Sub
    Sub loadlv(ByVal mx As DataTable, ByVal ygNO As String)
        ListViewEx1.Items.Clear()
        Dim lvitem As ListViewItem
        For i As Integer = 0 To mx.Rows.Count - 1
            lvitem = New ListViewItem
            ' Sub-item order fixes the indexes used elsewhere: 1 name, 2 duties, 3 GUIDE_ID, 4
            ' taken/free status.
            lvitem.Text = mx.Rows(i)("GUIDE_NO").ToString
            lvitem.SubItems.Add(mx.Rows(i)("GUIDE_NAME").ToString)
            ' A duties value of "0" or empty is shown as a blank cell.
            If mx.Rows(i)("DUTIES_FIELD").ToString = "0" Or mx.Rows(i)("DUTIES_FIELD").ToString = "" Then
                lvitem.SubItems.Add("")
            Else
                lvitem.SubItems.Add(mx.Rows(i)("DUTIES_FIELD").ToString)
            End If

            lvitem.SubItems.Add(mx.Rows(i)("GUIDE_ID").ToString)
            congfu(ygNO, mx.Rows(i)("GUIDE_NO").ToString)
            If shaixuanchongfu = True Then
                lvitem.SubItems.Add("已选")
                lvitem.SubItems(4).ForeColor = Color.Red
            Else
                lvitem.SubItems.Add("未选")
            End If

            '此代码为绑定行
            lvitem.Tag = mx.Rows(i)
            ListViewEx1.Items.Add(lvitem)

        Next
        mx = Nothing
        lvitem = Nothing
    End Sub

#Region "去重复项目"
    ''' <summary>
    ''' 是否重复 重复为真
    ''' </summary>
    Sub congfu(ByVal cf As String, ByVal ygNO As String)
        ' Each split piece must equal the guide number exactly: with "A01,A02", "A01" is taken,
        ' but "A0" is not, and " A02" with a space would not match "A02".
        If cf <> "" Then
            Dim chosenNos() As String = cf.Split(",")
            '为真则表示重复
            shaixuanchongfu = False
            Dim item As String
            For Each item In chosenNos
                '存在则为真
                If ygNO = item Then
                    shaixuanchongfu = True
                    Exit Sub
                End If
            Next
        End If
    End Sub
#End Region
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        If ListViewEx1.SelectedItems.Count > 0 Then
            ' The highlighted row takes precedence over checkboxes, and its status in sub-item 4
            ' decides whether it may be picked.
            If ListViewEx1.SelectedItems(0).SubItems(4).Text = "未选" Then
                RaiseEvent ticheng(ListViewEx1.SelectedItems(0).SubItems(3).Text)
                Me.Close()
            Else
                MsgBox("   该项目已存在，不能重复选择！   ", MsgBoxStyle.Information, "选择错误")
            End If

        ElseIf ListViewEx1.CheckedItems.Count > 0 Then
            ' bz counts checked rows already marked taken, and a single one blocks the whole
            ' batch.
            Dim bz As Integer = 0
            For Me.i = 0 To ListViewEx1.Items.Count - 1
                If ListViewEx1.Items(i).Checked = True Then
                    If ListViewEx1.Items(i).SubItems(4).Text = "已选" Then
                        bz = bz + 1
                    End If
                End If
            Next
            If bz > 0 Then
                MsgBox("   该项目已存在，不能重复选择！   ", MsgBoxStyle.Information, "选择错误")
                Exit Sub
            Else
                ' chazhao rebuilds guideIds from the checked rows before it is raised.
                chazhao()
                RaiseEvent ticheng(guideIds)
                Me.Close()
            End If
        Else
            MsgBox("   您没有勾选服务，请重新选择！   ", MsgBoxStyle.Information, "选择错误")
        End If
    End Sub
#Region " 获得选中的会员ID "
    Sub chazhao()
        Dim mingcheng As String = ""
        Dim bianhao As String
        bianhao = ""
        For Me.i = 0 To ListViewEx1.Items.Count - 1
            If ListViewEx1.Items(i).Checked = True Then
                mingcheng = mingcheng & "," & ListViewEx1.Items(i).SubItems(1).Text
                bianhao = bianhao & "," & ListViewEx1.Items(i).SubItems(3).Text
            End If
        Next
        ' Every piece is prefixed with a comma, so Mid from position 2 drops the leading one:
        ' ",3,7" becomes "3,7".
        guideNames = Mid(mingcheng, 2, Len(mingcheng))
        guideIds = Mid(bianhao, 2, Len(bianhao))

    End Sub
#End Region

    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If ListViewEx1.SelectedItems.Count > 0 Then
            If ListViewEx1.SelectedItems.Count > 0 Then
                If ListViewEx1.SelectedItems(0).SubItems(4).Text = "已选" Then
                    MsgBox("   该项目已存在，不能重复选择！   ", MsgBoxStyle.Information, "选择错误")
                Else
                    chazhao()
                    RaiseEvent ticheng(ListViewEx1.SelectedItems(0).SubItems(3).Text)
                    Me.Close()

                End If
            End If
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim mx As New DataTable
        ' Backslashes and single quotes are doubled so the keyword stays inside the quoted LIKE
        ' patterns built next.
        Dim guanjianzi As String = MEMBER_NO.Text.Replace("\", "\\").Replace("'", "''")
        mx = mydb.Find("", "GUIDE_NO like '%" & guanjianzi & "%'or GUIDE_NAME like '%" & guanjianzi & "%' ", "")
        ListViewEx1.Items.Clear()
        loadlv(mx, ygNO1)
    End Sub
    ''' <summary>
    ''' Rows are marked against this list only when loadlv runs, so it takes effect at the next load
    ''' or search.
    ''' </summary>
    Sub yuangongNO(ByVal ygNO As String)
        ygNO1 = ygNO
    End Sub
End Class
