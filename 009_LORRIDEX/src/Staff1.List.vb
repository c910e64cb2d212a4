' Shows a staff list form: loading fades the window in, opens the shared OleConn, fills
' ListViewEx1 from the rows of mydb.Find, fills the zhiwu_GRADE_ID dropdown, focuses EMPLOYEE and
' disables three buttons before running two further setup routines. Disposing the form closes the
' connection again.
Imports System.Data
Imports CallaFen
Partial Public Class Staff1
    Inherits System.Windows.Forms.Form

#Region "窗体加载"
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closes the shared connection only when it is open, undoing the open done on load.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()

        ' Opens only from the Closed state, so a connection already open is reused.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        '加载表格
        Call LoadVwList()
        '加载职务下拉菜单栏
        Call Load_zhiwu(Me.zhiwu_GRADE_ID)
        '设置焦点
        Me.EMPLOYEE.Focus()
        ButtonX2.Enabled = False
        ButtonX3.Enabled = False
        ButtonX4.Enabled = False
        Call jieduanxuanxian()
        Call jiandangxuanxian()
    End Sub
#End Region
#Region "加载表格"
    Public Sub LoadVwList()
        Dim dt As New DataTable
        Dim i As Integer
        Dim item As ListViewItem
        dt = mydb.Find("", "", "")
        ' Clearing first lets repeated calls rebuild the list without duplicating rows.
        Me.ListViewEx1.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            item = New ListViewItem
            item.Text = CStr(dt.Rows(i).Item("GUIDE_NO"))
            item.SubItems.Add(dt.Rows(i).Item("GUIDE_NAME"))
            ' A blank phone value adds no third subitem to that row.
            If dt.Rows(i)("TEL_FIELD").ToString <> "" Then
                item.SubItems.Add(dt.Rows(i).Item("TEL_FIELD"))
            Else
                dt.Rows(i)("TEL_FIELD") = ""
            End If
            ' The whole DataRow rides on Tag, so other code can read every column of the selected
            ' item.
            item.Tag = dt.Rows(i)
            Me.ListViewEx1.Items.Add(item)
        Next
        dt = Nothing
        item = Nothing
    End Sub
#End Region
#Region "是否包含"
    Public Function Find(ByVal guideNo As String) As Boolean
        Dim bFound As Boolean = False
        Dim LItem As ListViewItem

        ' Compares each item's text to guideNo exactly, stopping at the first match; an empty list
        ' returns False.
        For Each LItem In Me.ListViewEx1.Items
            If LItem.Text = guideNo Then
                bFound = True
                Exit For
            End If
        Next
        Return bFound
    End Function
#End Region
End Class
