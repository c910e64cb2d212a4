' When a member is picked in the search control, this form stores the member, loads their details
' and refreshes package data. It then clears every grid and entry field so nothing carries over
' from the previous member, and sets jiance, which the service button checks before opening its
' dialog. Removing a service row passes that row's amount to jisuan.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports DevComponents.DotNetBar
Imports LORRIDEX.SmartSearch
Imports System.Drawing.Printing
Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The connection is closed only if it is open, so disposing the control with a closed
    ''' connection does nothing.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        '关闭窗口时关闭数据库
        If (MK.OleConn.State = ConnectionState.Open) Then MK.OleConn.Close()
    End Sub
    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, _
                    ByVal MemberType As String, _
                    ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember

        CurrMember = Member
        Consume_MemberInfo1.LoadMemberInfo(Member, ChargeCount)
        ' Until a member has been selected, jiance is not "YES" and ButtonX2_Click refuses to open
        ' the service dialog.
        jiance = "YES"
        taocancongfubc()
        taocancongfuMX()
        '清除服务页面服务项目
        DataGridViewX4.Rows.Clear()
        '清除服务页面服务记录
        DataGridViewX2.Rows.Clear()
        DataGridViewX3.Rows.Clear()
        DataGridViewX6.Rows.Clear()
        DataGridViewX5.Rows.Clear()
        DataGridViewX1.Rows.Clear()
        ' Resets all service-entry text fields and numeric inputs to zero or empty.
        Call ServerClear()
        myform1.DataGridViewX1.Rows.clear()
        myform1.IntegerInput1.Enabled = False

        zhuangtailan.Text = "充值提示状态栏！"
        zhuangtailan.ForeColor = Color.Black
        Consume_MemberInfo1.MemberInfoTile.Text = "会员基本信息[" & MemberType & "]"
        ' Only the exact text "本店会员" gives a green title; any other member type turns it red.
        If MemberType = "本店会员" Then
            Consume_MemberInfo1.MemberInfoTile.ForeColor = Color.Green
        Else
            Consume_MemberInfo1.MemberInfoTile.ForeColor = Color.Red
        End If
        myMemberType = MemberType
        myChargeCount = ChargeCount
        DEAL_TIMES_Money.text = 0
        Owe_Money.text = 0
        LEAVING_DEAL_TIMES.text = 0

    End Sub
    Private Sub HYFunds_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabControl1.SelectedTab = TabItem1
        Call MK.Load_Shopping_GUIDE(Me.SHOPPING_GUIDE_ID)

        jieduanxuanxian()
    End Sub
    Sub ServerClear()
        PRODUCT_NO1.Text = ""
        SHISHOU_MONEY.text = 0
        TextBoxX1.text = 0
        BONUS_Money.text = 0
        BONUS.text = 0
        DEAL_TIMES_Money.text = 0
        LEAVING_DEAL_TIMES.text = 0
        BALANCE.text = 0
        zengsongjinge.text = 0
        shishoutaocan.text = 0
        taochanzong.text = 0
        taocaancishu.text = 0
        Owe_Money.text = 0
        taocanchaxun.text = ""
        taocanlei.text = ""
        zengsongchaxun.text = ""
        zengsonglei.text = ""
        BALANCE1.Value = 0
        qiankuan_1.Value = 0
        BONUS_Money1.Value = 0
        BONUS1.Value = 0
        yuangong.Text = ""
    End Sub

    '服务项目
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If jiance = "YES" Then
            ' Hides TabItem2 and shows TabItem1 before the modal dialog opens, so the dialog shows
            ' only the service tab.
            myselectserver.TabItem2.Visible = False
            Me.myselectserver.TabItem1.Visible = True
            Me.myselectserver.ShowDialog()
        Else
            zhuangtailan.Text = "未选择会员不能操作，请先选择会员！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Only the first selected row is removed, even if several rows are selected.
        If DataGridViewX4.SelectedRows.Count > 0 Then
            Dim dd As Double = 0
            ' The amount in column 5 is read before the row is removed, since it cannot be read
            ' afterwards; Val turns text like "12.5元" into 12.5 and non-numeric text into 0.
            dd = Val(DataGridViewX4.SelectedRows(0).Cells(5).Value)
            DataGridViewX4.Rows.Remove(DataGridViewX4.SelectedRows(0))
            jisuan(dd)
        Else
            zhuangtailan.Text = "未选择服务项目，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub

End Class
