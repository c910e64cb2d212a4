' Records staff wage entries in the WAGE_REGISTRATION table through the CallaFen object mydb and
' shows them in ListViewEx2, where the user can add, change, delete and search them. Staff details
' reach the input boxes either from the yuangongxuanze picker, through its SelectServer event, or
' from a clicked list row. The add and change buttons build a Hashtable keyed by column name from
' those boxes. After every add, change or delete the whole table is queried again and the list
' rebuilt through loadlv, which keeps each DataRow in its item's Tag. Selecting a row sets the
' shared field currID, which the change and delete buttons use in their "WAGE__ID=" condition;
' selecting also enables those two buttons, which Load disables.
Imports CallaFen
Imports CALNELIA
Imports System.Data.OleDb
Public Class REGISTRATION
    ''' <summary>
    ''' Bound to OleConn and the WAGE_REGISTRATION table; every Find, Add, Update and Delete in this
    ''' form goes through this one instance.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "WAGE_REGISTRATION")
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow '当前物品分类     
    Dim CurrServericClass As DataRow '当前服务分类
    ''' <summary>
    ''' Declared WithEvents so sy_SelectServer can handle SelectServer; the same dialog instance is
    ''' reused each time Button1 shows it.
    ''' </summary>
    Dim WithEvents myform As New LORRIDEX.yuangongxuanze '查询图形界面


    ''' <summary>
    ''' Has no Handles clause here; closes the shared OleConn only when it is open, so a call on a
    ''' closed connection does nothing.
    ''' </summary>
    Private Sub ButtonItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        myform.ShowDialog()
    End Sub

    ''' <summary>
    ''' A DBNull wage gives "" from ToString, so the box shows 0 and a later save stores that 0
    ''' instead of an empty value.
    ''' </summary>
    Private Sub sy_SelectServer(ByVal Product As System.Data.DataRow) Handles myform.SelectServer
        bianhao.Text = Product("GUIDE_NO").ToString
        xingming.Text = Product("GUIDE_NAME").ToString
        zhiwu.Text = Product("DUTIES_FIELD").ToString

        If Product("STAFF_WAGE").ToString = "" Then
            gongzi1.Text = 0
        Else
            gongzi1.Text = Product("STAFF_WAGE").ToString
        End If

    End Sub
    ''' <summary>
    ''' Appends without clearing, so callers clear ListViewEx2 first. Columns run number, name,
    ''' duties, wage, amount, start date, end date, operator, remarks, which makes SubItems(1) the
    ''' name read when deleting.
    ''' </summary>
    Sub loadlv(ByVal yg As DataTable)
        For i = 0 To yg.Rows.Count - 1
            Dim lvi As ListViewItem = New ListViewItem
            If yg.Rows(i)("GUIDE_NO").ToString = "" Then
                lvi.Text = ""
            Else
                lvi.Text = yg.Rows(i)("GUIDE_NO").ToString
            End If
            If yg.Rows(i)("GUIDE_NAME").ToString = "" Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(yg.Rows(i)("GUIDE_NAME")).ToString()
            End If
            If yg.Rows(i)("DUTIES_FIELD").ToString = "" Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(yg.Rows(i)("DUTIES_FIELD")).ToString()
            End If
            If yg.Rows(i)("STAFF_WAGE").ToString = "" Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(yg.Rows(i)("STAFF_WAGE")).ToString()
            End If

            If yg.Rows(i)("AMOUNT_WAGE").ToString = "" Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(yg.Rows(i)("AMOUNT_WAGE")).ToString()
            End If
            If yg.Rows(i)("DATE_WAGE").ToString = "" Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(yg.Rows(i)("DATE_WAGE")).ToString()
            End If
            If yg.Rows(i)("DATE_TERMINATION").ToString = "" Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(yg.Rows(i)("DATE_TERMINATION")).ToString()
            End If
            If yg.Rows(i)("OPERATOR").ToString = "" Then

                lvi.SubItems.Add("")
            Else

                lvi.SubItems.Add(yg.Rows(i)("OPERATOR")).ToString()
            End If
            If yg.Rows(i)("REMARKS").ToString = "" Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(yg.Rows(i)("REMARKS")).ToString()
            End If
            ' WAGE__ID has no column, so the selection handler reads it, and every other field,
            ' back from this stored row.
            lvi.Tag = yg.Rows(i) '每个子项存储一个物品信息到tag属性中
            ListViewEx2.Items.Add(lvi)
        Next
    End Sub

    Private Sub REGISTRATION_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim yg As New DataTable
        ' Three empty arguments make Find return all rows; the same call reloads the list after
        ' every change.
        yg = mydb.Find("", "", "")
        loadlv(yg)
        '-----------光标定位-------
        xingming.Focus()
        '----------------起始日期默认为当天--------
        DateTime_qs.Value = Now
        ' The default period is one month, so a form opened on 15 January ends on 15 February.
        DateTime_zz.Value = Now.AddMonths(1)
        ' Runs before the two lines below, which disable change and delete whatever the permission
        ' result is.
        jieduanxuanxian()
        '------默认情况下，【删除】按钮不可用----------
        ButtonX2.Enabled = False
        ButtonX3.Enabled = False
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Requires a name and a non-zero amount; a negative amount passes this check.
        If xingming.Text.Trim.Length = 0 Then
            MsgBox("    请选择员工姓名！   ", MsgBoxStyle.Information, "员工管理")
            xingming.Focus()
            Exit Sub
        End If
        If jinge.Value = 0 Then
            MsgBox("    请输入发生金额！   ", MsgBoxStyle.Information, "错误提示")
            jinge.Focus()
            Exit Sub
        End If

        ' Keys are WAGE_REGISTRATION column names; ButtonX2 builds the same nine entries.
        Dim param As New Hashtable
        Dim r As DataTable
        param.Add("GUIDE_NAME", xingming.Text)
        param.Add("GUIDE_NO", bianhao.Text)
        param.Add("DUTIES_FIELD", zhiwu.Text)
        param.Add("STAFF_WAGE", gongzi1.Text)
        param.Add("AMOUNT_WAGE", jinge.Value)
        ' CStr formats the dates with the current culture, so the stored text follows the
        ' machine's date settings.
        param.Add("DATE_WAGE", CStr(DateTime_qs.Value))
        param.Add("DATE_TERMINATION", CStr(DateTime_zz.Value))
        ' The form's Tag must be set by whoever opens it and be indexable by "ADMIN_ID", or this
        ' line fails.
        param.Add("OPERATOR", Me.Tag("ADMIN_ID"))
        param.Add("REMARKS", REMARKS_DJ.Text)

        mydb.Add(param)
        ' Gets the same table name and parameters that mydb.Add has just written.
        AddSQL("WAGE_REGISTRATION", param, "")
        MsgBox("    员工(" & xingming.Text & ")工资登记成功！" & vbCrLf & vbCrLf & "    点击【确定】后，可以继续添加员工工资信息！   ", MsgBoxStyle.Information, "员工工资登记")
        ' The list is rebuilt from the database so the new row appears together with its WAGE__ID.
        ListViewEx2.Items.Clear()
        r = New DataTable
        r = mydb.Find("", "", "")
        loadlv(r)
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' TextBoxX1 holds the amount loaded when the row was selected. If a row with amount 3000
        ' has only its remarks edited, the amounts still match, so nothing is saved.
        If jinge.Value = TextBoxX1.Text Then
            MsgBox("    您未对<发生金额>进行修改！   ", MsgBoxStyle.Information, "错误提示")
            jinge.Focus()
            Exit Sub
        End If

        Dim param As New Hashtable
        Dim r As DataTable
        param.Add("GUIDE_NAME", xingming.Text)
        param.Add("GUIDE_NO", bianhao.Text)
        param.Add("DUTIES_FIELD", zhiwu.Text)
        param.Add("STAFF_WAGE", gongzi1.Text)
        param.Add("AMOUNT_WAGE", jinge.Value)
        param.Add("DATE_WAGE", CStr(DateTime_qs.Value))
        param.Add("DATE_TERMINATION", CStr(DateTime_zz.Value))
        param.Add("OPERATOR", Me.Tag("ADMIN_ID"))
        param.Add("REMARKS", REMARKS_DJ.Text)

        ' currID comes from the last selected row; a currID of 12 gives the condition
        ' "WAGE__ID=12".
        mydb.Update(param, "WAGE__ID=" & currID)
        UpdateSQL("WAGE_REGISTRATION", param, "WAGE__ID=" & currID, "", False)
        MsgBox("    员工工资登记信息修改成功！   ", MsgBoxStyle.Information, "员工工资登记")
        ListViewEx2.Items.Clear()
        r = New DataTable
        r = mydb.Find("", "", "")
        loadlv(r)
    End Sub  

    Private Sub ListViewEx2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx2.SelectedIndexChanged
        ' The event also fires when the selection is cleared, and this count check skips that
        ' case.
        If sender.SelectedItems.count > 0 Then
            '-----------员工工号
            If sender.SelectedItems(0).tag("GUIDE_NO").ToString <> "" Then
                bianhao.Text = sender.SelectedItems(0).tag("GUIDE_NO").ToString
            Else
                bianhao.Text = ""
            End If
            '--------------员工姓名-----
            If sender.SelectedItems(0).tag("GUIDE_NAME").ToString <> "" Then
                xingming.Text = sender.SelectedItems(0).tag("GUIDE_NAME").ToString
            Else
                xingming.Text = ""
            End If
            ''-------------员工编号不可以修改（防止编号重复)
            If sender.SelectedItems(0).tag("GUIDE_NO").ToString <> "" Then
                bianhao.Text = sender.SelectedItems(0).tag("GUIDE_NO").ToString
            Else
                bianhao.Text = ""
            End If
            ''-------------员工编号不可以修改（防止编号重复)
            If sender.SelectedItems(0).tag("GUIDE_NO").ToString <> "" Then
                bianhao.Text = sender.SelectedItems(0).tag("GUIDE_NO").ToString
            Else
                bianhao.Text = ""
            End If
            If sender.SelectedItems(0).tag("DUTIES_FIELD").ToString <> "" Then '-------------员工职务
                zhiwu.Text = sender.SelectedItems(0).tag("DUTIES_FIELD").ToString
            Else
                zhiwu.Text = ""
            End If

            If sender.SelectedItems(0).tag("STAFF_WAGE").ToString <> "" Then '-------------员工基本工资
                gongzi1.Text = sender.SelectedItems(0).tag("STAFF_WAGE").ToString
            Else
                gongzi1.Text = ""
            End If
            '-----------------发生金额------
            If sender.SelectedItems(0).tag("AMOUNT_WAGE").ToString <> "" Then
                ' Keeps the loaded amount in TextBoxX1 as well, for ButtonX2's unchanged-amount
                ' check.
                jinge.Value = sender.SelectedItems(0).tag("AMOUNT_WAGE").ToString
                TextBoxX1.Text = sender.SelectedItems(0).tag("AMOUNT_WAGE").ToString
            Else
                jinge.Value = 0
            End If

            '----------------起始日期------
            If sender.SelectedItems(0).tag("DATE_WAGE").ToString <> "" Then
                DateTime_qs.Value = sender.SelectedItems(0).tag("DATE_WAGE").ToString
            Else
                DateTime_qs.Value = Now
            End If
            '---------------终止日期-------
            If sender.SelectedItems(0).tag("DATE_TERMINATION").ToString <> "" Then
                DateTime_zz.Value = sender.SelectedItems(0).tag("DATE_TERMINATION").ToString
            Else
                DateTime_zz.Value = Now.AddMonths(1)
            End If
            '------------备注----
            If sender.SelectedItems(0).tag("REMARKS").ToString <> "" Then
                REMARKS_DJ.Text = sender.SelectedItems(0).tag("REMARKS").ToString
            Else
                REMARKS_DJ.Text = ""
            End If
            ' Shared with ButtonX2 and ButtonX3, which both build their WHERE condition from it.
            currID = sender.SelectedItems(0).tag("WAGE__ID")
            '----------可用-----------
            ButtonX2.Enabled = True
            ButtonX3.Enabled = True
        End If

    End Sub

    Private Sub ProductSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductSearch.Click
        Dim yg As New DataTable
        ' Single quotes are doubled so the keyword stays inside the SQL literal, turning O'Neil
        ' into O''Neil. The filter matches the keyword anywhere in either the number or the name.
        Dim keyword As String = REGISTRATION_1.Text.Replace("'", "''")
        yg = mydb.Find("", "GUIDE_NO like '%" & keyword & "%' or GUIDE_NAME like '%" & keyword & "%'", "")
        ListViewEx2.Items.Clear()
        loadlv(yg)
    End Sub

    Private currID As Integer
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        Dim yg As DataTable
        If ListViewEx2.SelectedItems.Count > 0 Then
            ' The name is read before the delete so the message can still show it.
            Dim mst = ListViewEx2.SelectedItems(0).SubItems(1).Text
            mydb.Delete("WAGE__ID=" & currID)
            ListViewEx2.Items.RemoveAt(0)
            MsgBox("   员工工资登记[" & mst & "],删除成功！  ", MsgBoxStyle.Information, "工资登记提醒")
        Else
            MsgBox("   请选中员工工资登记记录后，再移除该记录！ ", MsgBoxStyle.Information, "工资登记提醒")
        End If

        ' Once the list is empty the add button is disabled, and nothing in this form turns it
        ' back on.
        If ListViewEx2.Items.Count < 1 Then
            ButtonX1.Enabled = False
        End If

        ' Runs in both branches, so the list is always rebuilt from the database after a delete
        ' attempt.
        yg = New DataTable
        yg = mydb.Find("", "", "")
        ListViewEx2.Items.Clear()
        loadlv(yg)
    End Sub

    ''' <summary>
    ''' When gongnenquanxian returns True for "GONGZIDENGJI", tishi is hidden and the picker and add
    ''' buttons are enabled; otherwise tishi is shown and both are disabled.
    ''' </summary>
    Public Sub jieduanxuanxian()
        If gongnenquanxian("GONGZIDENGJI") = True Then
            tishi.Visible = False
            Button1.Enabled = True
            ButtonX1.Enabled = True
        Else
            tishi.Visible = True
            Button1.Enabled = False
            ButtonX1.Enabled = False
        End If
    End Sub
End Class
