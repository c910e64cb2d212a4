Imports CallaFen
Public Class xiaofeiyuyue
    ''' <summary>
    ''' Deal lookups in Loadyuyue run their SQL through this object, which is built on the shared
    ''' OleConn with the table name DEAL_DETAIL.
    ''' </summary>
    Dim mytd As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "DEAL_DETAIL")
    ''' <summary>
    ''' Built on the same connection with the table name Member_Reservation; lodytj hands each
    ''' reservation hashtable to it.
    ''' </summary>
    Dim mytt As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "Member_Reservation")
    Public Event SelectServer2(ByVal Product As DataRow)

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Load fires inside ShowDialog, so the member fields that ShowForm fills are already set here;
    ''' both grids are filled only when the member number and name are both non-blank.
    ''' </summary>
    Private Sub xiaofeiyuyue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ButtonX3.Focus()
        Load_Shopping_GUIDE(SHOPPING_GUIDE_ID1)
        ALERT_DATE.Value = Now()
        EVENT_STATUS.SelectedIndex = 0
        If bianhao.Text.Trim() <> "" And TextBoxX1.Text.Trim() <> "" Then
            Loadfuwu()
            Loadyuyue()
        End If
    End Sub
    ''' <summary>
    ''' The fields must be set before ShowDialog, because the Load handler reads them to decide
    ''' whether to fill the grids.
    ''' </summary>
    Public Sub ShowForm(ByVal CurrMember As DataRow)
        bianhao.Text = CurrMember("MEMBER_NO").ToString()
        TextBoxX1.Text = CurrMember("MEMBER_NAME").ToString()
        TextBoxX8.Text = CurrMember("MOBILE_NO").ToString()
        Me.ShowDialog()
    End Sub

    Public Sub Loadfuwu()
        Dim dt As DataTable
        Dim I As Integer
        Dim row As DataGridViewRow
        I = 0
        dt = New DataTable
        DataGridViewX2.Rows.Clear()
        For Each myrow As DataGridViewRow In FwList1.Rows
            DataGridViewX2.Rows.Add()
            row = DataGridViewX2.Rows(I)
            I += 1
            row.Cells(0).Value = myrow.Cells(2).Value.ToString
            row.Cells(1).Value = myrow.Cells(3).Value.ToString
        Next
        dt = Nothing
        row = Nothing
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        If DataGridViewX2.SelectedRows.Count > 0 Then
            ' Only the first selected row is removed, even when several are selected.
            DataGridViewX2.Rows.Remove(DataGridViewX2.SelectedRows(0))
        Else
            MsgBox("    没有要删除的项！   ", MsgBoxStyle.Information, "删除提醒")
            Exit Sub
        End If
    End Sub

 Public Sub Loadyuyue()
        Dim dt As New DataTable
        Dim I As Integer
        Dim row As DataGridViewRow
        Dim sql As String
        ' Single quotes are doubled so names stay inside their SQL literals, and Today is wrapped
        ' in # as a date literal. The subquery keeps only rows at the latest DEAL_DATETIME among
        ' this member's 服务 deals not dated today. Example: if there are deals from yesterday at
        ' 10:00 and from last week, only the rows from yesterday at 10:00 are listed, and today's
        ' deals never appear.
        sql = "select * from View_Deal_Detail where MEMBER.MEMBER_NO ='" & bianhao.Text.Trim.Replace("'", "''") & "' and MEMBER_NAME ='" & TextBoxX1.Text.Trim.Replace("'", "''") & "'and PRODUCT_Type='服务'and DEAL_DATE <> #" & Today & "# and DEAL_DATETIME=(select max(DEAL_DATETIME) from View_Deal_Detail where  MEMBER.MEMBER_NO ='" & bianhao.Text.Trim.Replace("'", "''") & "' and MEMBER_NAME ='" & TextBoxX1.Text.Trim.Replace("'", "''") & "'and PRODUCT_Type='服务'and DEAL_DATE <> #" & Today & "#)"
        dt = mytd.Find(sql)
        DataGridViewX1.Rows.Clear()
        ' Every result row fills six grid columns in a fixed order, ending with the deal
        ' timestamp.
        For I = 0 To dt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            row = DataGridViewX1.Rows(I)
            row.Cells(0).Value = dt.Rows(I).Item("PRODUCT_INFO_ID").ToString()
            row.Cells(1).Value = dt.Rows(I).Item("PRODUCT_NAME").ToString()
            row.Cells(2).Value = dt.Rows(I).Item("BUY_COUNT").ToString()
            row.Cells(3).Value = dt.Rows(I).Item("SHOPPING_GUIDE_NAME").ToString()
            row.Cells(4).Value = dt.Rows(I).Item("GET_BONUS").ToString()
            row.Cells(5).Value = dt.Rows(I).Item("DEAL_DATETIME").ToString()
        Next
        dt = Nothing
        row = Nothing
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        lodytj()
    End Sub
    ''' <summary>
    ''' One reservation is saved per row of DataGridViewX2. Each row's product name comes from
    ''' column 1, and the member, guide, alert date, status and comment are the same for every row.
    ''' </summary>
    Public Sub lodytj()
        Dim ht As Hashtable
        Dim row As DataGridViewRow
        Dim dt As New DataTable
        If TextBoxX1.Text.Trim().Length = 0 Then
            MsgBox("    没有输入会员名称,请确认信息是否正确！   ", MsgBoxStyle.Information, "会员预约错误")
            ButtonX1.Focus()
            Exit Sub
        End If
        If DataGridViewX2.Rows.Count > 0 Then
            For Each row In DataGridViewX2.Rows
                ht = New Hashtable
                ht.Add("MEMBER_NO", bianhao.Text)
                ht.Add("MEMBER_NAME", TextBoxX1.Text)
                ht.Add("MOBILE_NO", TextBoxX8.Text)
                ht.Add("PRODUCT_NAME", row.Cells(1).Value)
                ' A guide must be selected, because its tag is indexed by GUIDE_NAME through late
                ' binding.
                ht.Add("GUIDE_NAME", SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_NAME").ToString())
                ht.Add("ALERT_DATE", ALERT_DATE.Value.ToString())
                If EVENT_STATUS.SelectedItem.ToString <> "" Then
                    ht.Add("EVENT_STATUS", EVENT_STATUS.SelectedItem.ToString())
                Else
                    ht.Add("EVENT_STATUS", "预约")
                End If
                ht.Add("COMMENT", CONTENT.Text)
                mytt.Add(ht)
                ' The ID key is added only after mytt.Add has received the hashtable, so that call
                ' never sees it. The ID is looked up by member number alone.
                ht.Add("Member_Reservation_ID", GetFeileValue("Member_Reservation", "Member_Reservation_ID", "MEMBER_NO='" & bianhao.Text.Replace("'", "''") & "'"))
                AddSQL("Member_Reservation", ht, "")

            Next
            MsgBox("    预约信息添加成功！   ", MsgBoxStyle.Information, "预约管理")
            ht = Nothing
        Else
            MsgBox("    没有预约的服务项目！   ", MsgBoxStyle.Information, "预约错误")
            Exit Sub
        End If
        ' The form closes only after rows were saved; with an empty service grid it stays open.
        Me.Close()
    End Sub
End Class
