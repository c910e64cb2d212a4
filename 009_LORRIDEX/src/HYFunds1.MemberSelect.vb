' Handles member selection for the form: when Consume_Search1 raises SelectMember, the chosen row
' and charge counts are stored in form fields, shown in Consume_MemberInfo1, and the grids and
' inputs are reset through ServerClear so no earlier member's figures remain. On load the form
' blends in, opens on TabItem1, passes SHOPPING_GUIDE_ID to MK.Load_Shopping_GUIDE and then calls
' jieduanxuanxian. On dispose, MK.OleConn is closed only while still open.
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember
        CurrMember = Member
        Consume_MemberInfo1.LoadMemberInfo(Member, ChargeCount)
        jiance = "YES"
        Call taocancongfubc()
        Call taocancongfuMX()
        '清空历史数据
        DataGridViewX4.Rows.Clear()
        DataGridViewX2.Rows.Clear()
        DataGridViewX3.Rows.Clear()
        DataGridViewX6.Rows.Clear()
        DataGridViewX5.Rows.Clear()
        DataGridViewX1.Rows.Clear()
        ' Runs after LoadMemberInfo and resets only this form's own inputs, so the member panel
        ' keeps the data just loaded.
        ServerClear()
        myform1.DataGridViewX1.Rows.Clear()
        ''现金充值
        myform1.IntegerInput1.Enabled = False

        zhuangtailan.Text = "充值提示状态栏！"
        zhuangtailan.ForeColor = Color.Black
        Consume_MemberInfo1.MemberInfoTile.Text = "会员基本信息[" & MemberType & "]"
        ' Exact string match: any other type text, including an empty one, turns the title red.
        If MemberType = "本店会员" Then
            Consume_MemberInfo1.MemberInfoTile.ForeColor = Color.Green
        Else
            Consume_MemberInfo1.MemberInfoTile.ForeColor = Color.Red
        End If
        myMemberType = MemberType

        myChargeCount = ChargeCount

        DEAL_TIMES_Money.Text = 0
        Owe_Money.Text = 0
        LEAVING_DEAL_TIMES.Text = 0

    End Sub

    '加载
    Private Sub HYFunds_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Plays a 200 ms blend-in that activates the window before the explicit Show.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        Me.Show()

        Me.TabControl1.SelectedTab = TabItem1

        ''加载员工
        MK.Load_Shopping_GUIDE(SHOPPING_GUIDE_ID)
        jieduanxuanxian()

    End Sub

    ''' <summary>
    ''' Amount fields go back to 0 and lookup fields to empty; the last few inputs are reset through
    ''' Value rather than Text.
    ''' </summary>
    Public Sub ServerClear()
        PRODUCT_NO1.Text = ""
        SHISHOU_MONEY.Text = 0
        TextBoxX1.Text = 0
        BONUS_Money.Text = 0
        BONUS.Text = 0
        DEAL_TIMES_Money.Text = 0
        LEAVING_DEAL_TIMES.Text = 0
        BALANCE.Text = 0
        zengsongjinge.Text = 0
        shishoutaocan.Text = 0
        taochanzong.Text = 0
        taocaancishu.Text = 0

        Owe_Money.Text = 0
        taocanchaxun.Text = ""
        taocanlei.Text = ""
        zengsongchaxun.Text = ""
        zengsonglei.Text = ""
        BALANCE1.Value = 0
        qiankuan_1.Value = 0

        BONUS_Money1.Value = 0
        BONUS1.Value = 0
        yuangong.Text = ""
    End Sub
End Class
