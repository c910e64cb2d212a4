' Converts a selected member's bonus points into card balance. A member picked in Consume_Search1
' is stored in CurrMember and shown in the text boxes. The button then zeroes BONUS, adds the
' rounded money value to BALANCE, and calls AddRecord to log the exchange in
' BONUS_EXCHANGE_HISTORY. Cross-store members ("跨店会员") are written through MK with their
' Branch_Office, while other members are also written through the local CallaFen handle.
Imports System.Data.OleDb

Public Class Integral

    ' 定义数据库连接对象
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "MEMBER")
    Dim SysInfo As DataRow = MK.loadSysInfo
    Dim CurrMember As DataRow
    ''' <summary>
    ''' Replaced by the type passed from the search control; only "跨店会员" switches the update and the
    ''' history record to the branch-office path.
    ''' </summary>
    Dim myMemberType As String = "本店会员"
    Dim myChargeCount As Hashtable   '充值总额的哈希表

    ''' <summary>
    ''' Closes the shared MK connection that Load opens, so it is not left open after the form is
    ''' gone.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        Label7.Text = "1、每个积分可兑换金额：" & SysInfo.Item("BONUSTOMONEY_RATIO") & "元"
    End Sub

    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember
        ' The row kept here is what the button and AddRecord read, so neither can work before a
        ' member has been selected.
        CurrMember = Member
        ButtonX1.Enabled = True
        MEMBER_NO.Text = CurrMember.Item("MEMBER_NO")
        MEMBER_NAME.Text = CurrMember.Item("MEMBER_NAME")
        BONUS.Text = CurrMember.Item("BONUS")
        BALANCE.Text = CurrMember.Item("BALANCE")
        myMemberType = MemberType
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If CurrMember.Item("BONUS") = 0 Then
            MsgBox("   该会员没有可用积分！   ", MsgBoxStyle.Information, "积分兑换")
            Exit Sub
        End If
        ' The amount is BONUS.Text times the ratio, rounded to 2 places; for example, 250 points
        ' at a ratio of 0.01 gives 2.5.
        If MsgBox("    确定要将积分兑换成卡内余额？     " + vbNewLine + vbNewLine + "    可兑换金额：" & Math.Round(CDbl(BONUS.Text * SysInfo.Item("BONUSTOMONEY_RATIO")), 2) & "元   ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "会员管理") = MsgBoxResult.Yes Then
            Dim myHashTable As New Hashtable
            myHashTable.Add("BONUS", 0)
            myHashTable.Add("BALANCE", CurrMember.Item("BALANCE") + Math.Round(CDbl(BONUS.Text * SysInfo.Item("BONUSTOMONEY_RATIO")), 2))
            If myMemberType = "跨店会员" Then
                MK.UpdateSQL("MEMBER", myHashTable, "MEMBER_ID=" & CurrMember.Item("MEMBER_ID"), CurrMember.Item("Branch_Office"), True)
            Else
                mydb.Update(myHashTable, "MEMBER_ID=" & CurrMember.Item("MEMBER_ID"))
                MK.UpdateSQL("MEMBER", myHashTable, "MEMBER_ID=" & CurrMember.Item("MEMBER_ID"), "", False)
            End If
            ' AddRecord still sees the pre-exchange points in BONUS.Text, because the text box is
            ' not cleared here.
            AddRecord()
            MsgBox("   积分兑换成功！   ", MsgBoxStyle.Information, "积分兑换")
            Consume_Search1.Rselect()
        End If
    End Sub
    Public Sub AddRecord()
        Dim mydb As New CallaFen.CallaFen(MK.OleConn, "BONUS_EXCHANGE_HISTORY")
        Dim hash As New Hashtable
        ' The member's MEMBER_ID is stored in the MEMBER_NO column.
        hash.Add("MEMBER_NO", CurrMember.Item("MEMBER_ID"))
        hash.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
        hash.Add("EXCHANGE_DATETIME", Now.ToString)
        hash.Add("BONUS_NUM", BONUS.Text)
        hash.Add("MONEY_NUM", Math.Round(CDbl(BONUS.Text * SysInfo.Item("BONUSTOMONEY_RATIO")), 2))
        If myMemberType = "跨店会员" Then
            ' Only cross-store records carry the extra branch-office field.
            hash.Add("Branch_Office1", CurrMember.Item("Branch_Office"))

        End If
        mydb.Add(hash)
        If myMemberType = "跨店会员" Then
            MK.AddSQL("BONUS_EXCHANGE_HISTORY", hash, CurrMember.Item("Branch_Office"))
        Else
            MK.AddSQL("BONUS_EXCHANGE_HISTORY", hash, "")
        End If
        hash = Nothing
        mydb = Nothing
    End Sub
End Class
