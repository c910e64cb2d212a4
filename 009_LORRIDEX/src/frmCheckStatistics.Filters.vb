' Drives the filter controls of the check-statistics form and sends its button clicks to the
' counting and export routines. Ticking the name box reloads a combo with every GUIDE_NAME value
' and shows its panel. The two radio buttons switch between picking a month and picking a
' start/end date range. The statistics buttons call ShowInfo or GetDateInfo, and the export button
' writes the list view to an Excel file through HelperClass.
Imports System.Data.SqlClient
Imports System.Web.Mail
Imports System.Web


Partial Public Class frmCheckStatistics
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Shared frmMain2 As New frmMain

    Private Sub chbox_Name_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbox_Name.CheckedChanged
        If chbox_Name.Checked = True Then
            GetAllUserNames()
            Panel1.Visible = True
        Else
            Panel1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list on every call, so names added since the last tick appear. "全部用户" always
    ''' sits at index 0 ahead of the names. If the table is Nothing, the old items stay as they
    ''' were.
    ''' </summary>
    Private Sub GetAllUserNames()
        Dim sql As String
        sql = "select GUIDE_NAME from SHOPPING_GUIDE"

        Dim i2 As Integer
        Dim table As System.Data.DataTable = AccessHandle.GetDataTable(sql)
        If Not table Is Nothing Then
            cbo_Names.Items.Clear()
            cbo_Names.Items.Add("全部用户")
            For i2 = 0 To table.Rows.Count - 1

                Me.cbo_Names.Items.Add(table.Rows(i2)(0).ToString)
            Next
        End If
    End Sub
    ''' <summary>
    ''' This body and the rdo_SEndDate handler are the same, so either event leaves the month combo
    ''' and the date pickers in matching enabled states.
    ''' </summary>
    Private Sub rdo_Month_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Month.CheckedChanged
        If rdo_Month.Checked = True Then

            cbo_Months.Enabled = True
            ' Clearing the other button raises its CheckedChanged. That handler finds rdo_Month
            ' checked and repeats this branch, so the state stays settled.
            rdo_SEndDate.Checked = False
            dtp_StartDate.Enabled = False
            dtp_EndDate.Enabled = False
        ElseIf rdo_SEndDate.Checked = True Then
            rdo_Month.Checked = False
            cbo_Months.Enabled = False
            dtp_StartDate.Enabled = True
            dtp_EndDate.Enabled = True
        End If
    End Sub

    Private Sub rdo_SEndDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SEndDate.CheckedChanged
        If rdo_Month.Checked = True Then

            cbo_Months.Enabled = True
            rdo_SEndDate.Checked = False
            dtp_StartDate.Enabled = False
            dtp_EndDate.Enabled = False
        ElseIf rdo_SEndDate.Checked = True Then
            rdo_Month.Checked = False
            cbo_Months.Enabled = False
            dtp_StartDate.Enabled = True
            dtp_EndDate.Enabled = True
        End If
    End Sub

    Private Sub chbox_checkStats_CheckedChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles chbox_checkStats.CheckedChanged
        If chbox_checkStats.Checked Then
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens on this month, counted by month; the date pickers start on this month up to today.
    ''' </summary>
    Private Sub frmCheckStatistics_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        cbo_Months.Text = Now.Month.ToString
        ' Gives the first of the month: on the 17th, AddDays(1 - 17) steps back 16 days to the
        ' 1st.
        dtp_StartDate.Value = Now.Date.AddDays(1 - Now.Day)
        dtp_EndDate.Value = Now.Date
        ' Setting this raises rdo_Month_CheckedChanged, which enables the month combo and disables
        ' the pickers.
        rdo_Month.Checked = True
    End Sub

    ''' <summary>联机统计: reads the machine's punches, then counts them.</summary>
    Private Sub btn_TJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TJ.Click
        ShowInfo()
    End Sub

    ''' <summary>脱机统计: counts the punches read before (check_tempLog).</summary>
    Private Sub btn_TJTJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TJTJ.Click
        GetDateInfo()
    End Sub

    Private Sub btn_OutExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OutExcel.Click
        ' Stops before the save dialog opens when there are no rows to export.
        If lstView_Info.Items.Count = 0 Then
            MsgBox("  对不起!没有统计的项目。", MsgBoxStyle.Information, "错误提醒")
            Exit Sub
        End If
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            HelperClass.SaveDataToExcel(lstView_Info, SaveFileDialog.FileName)
        End If
    End Sub

End Class
