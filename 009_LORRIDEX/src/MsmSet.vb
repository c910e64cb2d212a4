''' <summary>
''' Edits the SMS settings kept in the SYS_INFO table and lets the user query an account's remaining
''' message balance. Loading the form opens the shared MK.OleConn connection if it is closed, then
''' calls LoadSet, which fills the controls from the first row mydb returns. Disposing the form
''' closes that same connection, so other code using MK.OleConn afterwards finds it closed. ButtonX1
''' writes the controls back through mydb.Update, encoding each checkbox as "Y" or "N" and the
''' platform choice as "1" or "2". ButtonX4 asks whichever platform is selected how many messages
''' the account has left.
''' </summary>
Public Class MsmSet
    ''' <summary>
    ''' Table helper bound to the shared connection and SYS_INFO; both LoadSet and the save handler
    ''' go through it.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "SYS_INFO")

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        LoadSet()
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim DictList As New Hashtable
        DictList.Add("SMS_ACCOUT", SMS_ACCOUT.Text)
        DictList.Add("SMS_PASSWORD", SMS_PASSWORD.Text)
        ' Flags are stored as "Y" or "N"; LoadSet treats any stored value other than "N",
        ' including empty, as checked.
        If IS_SEND_NEWMEMBER_SMS.Checked = False Then
            DictList.Add("IS_SEND_NEWMEMBER_SMS", "N")
        Else
            DictList.Add("IS_SEND_NEWMEMBER_SMS", "Y")
        End If

        If IS_SEND_CHARGE_SMS.Checked = False Then
            DictList.Add("IS_SEND_CHARGE_SMS", "N")
        Else
            DictList.Add("IS_SEND_CHARGE_SMS", "Y")
        End If
        If IS_SEND_DEAL_SMS.Checked = False Then
            DictList.Add("IS_SEND_DEAL_SMS", "N")
        Else
            DictList.Add("IS_SEND_DEAL_SMS", "Y")
        End If
        ' If neither platform option is checked, the dictionary carries no SMS_Platform entry.
        If pingtai1.Checked Then
            DictList.Add("SMS_Platform", "1")
        ElseIf pingtai2.Checked Then
            DictList.Add("SMS_Platform", "2")
        End If

        DictList.Add("SMS_SEND_NAME", SMS_SEND_NAME.Text)
        mydb.Update(DictList, "")
        MsgBox("    数据更新成功！   ", MsgBoxStyle.Information, "短信设置")
    End Sub
    Public Sub LoadSet()
        Dim mytable As New DataTable
        ' Only row 0 is read, so the result must hold at least one row; an empty table throws at
        ' the next line.
        mytable = mydb.Find("", "", "")
        SMS_ACCOUT.Text = mytable.Rows(0).Item("SMS_ACCOUT").ToString
        SMS_PASSWORD.Text = mytable.Rows(0).Item("SMS_PASSWORD").ToString
        SMS_SEND_NAME.Text = mytable.Rows(0).Item("SMS_SEND_NAME").ToString
        If mytable.Rows(0).Item("IS_SEND_NEWMEMBER_SMS").ToString = "N" Then
            IS_SEND_NEWMEMBER_SMS.Checked = False
        Else
            IS_SEND_NEWMEMBER_SMS.Checked = True
        End If

        If mytable.Rows(0).Item("IS_SEND_CHARGE_SMS").ToString = "N" Then
            IS_SEND_CHARGE_SMS.Checked = False
        Else
            IS_SEND_CHARGE_SMS.Checked = True
        End If

        If mytable.Rows(0).Item("IS_SEND_DEAL_SMS").ToString = "N" Then
            IS_SEND_DEAL_SMS.Checked = False
        Else
            IS_SEND_DEAL_SMS.Checked = True
        End If
        ' An empty platform value selects platform 1, while a value other than "1", "2" or empty
        ' leaves both options as they were. The Try absorbs errors such as a missing SMS_Platform
        ' column.
        Try
            If mytable.Rows(0).Item("SMS_Platform").ToString = "1" Or mytable.Rows(0).Item("SMS_Platform").ToString = "" Then
                pingtai1.Checked = True
                pingtai2.Checked = False
            ElseIf mytable.Rows(0).Item("SMS_Platform").ToString = "2" Then
                pingtai1.Checked = False
                pingtai2.Checked = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Try
            If pingtai1.Checked = True Then
                Dim Myws As New LORRIDEX.com.mb345.LinkWS
                ' A count of zero or less is reported as a possible account problem rather than an
                ' error; exceptions, such as a failed web call, go to the Catch instead.
                Dim smsCount As Integer = Myws.SelSum(SMS_ACCOUT.Text, SMS_PASSWORD.Text)
                If smsCount > 0 Then
                    MsgBox("   该账号还有" & smsCount & "条短信  ", MsgBoxStyle.Information, "短信设置")
                Else
                    MsgBox("   您设置的账号可能存在以下问题： " & vbNewLine & vbNewLine & "   1、账号没有注册  2、账号或密码错误  3、已经没有可发送短信 " & vbNewLine & "   4、其他未知错误", MsgBoxStyle.Information, "短信设置")
                End If
            ElseIf pingtai2.Checked = True Then
                Dim obj As New bayouduanxing
                Dim remain As String = "0"
                remain = obj.tiaosu(SMS_ACCOUT.Text, SMS_PASSWORD.Text)
                ' remain is a String, so VB converts it to a number here; non-numeric text throws and
                ' falls to the Catch below, which reports a network problem.
                If remain > 0 Then
                    MsgBox("   该账号还有" & remain & "条短信  ", MsgBoxStyle.Information, "短信设置")
                Else
                    MsgBox("   您设置的账号可能存在以下问题： " & vbNewLine & vbNewLine & "   1、账号没有注册  2、账号或密码错误  3、已经没有可发送短信 " & vbNewLine & "   4、其他未知错误", MsgBoxStyle.Information, "短信设置")
                End If

            End If

        Catch ex As Exception
            MsgBox("   可能存在以下问题： " & vbNewLine & vbNewLine & "   1、您没有连上互联网 " & vbNewLine & vbNewLine & "   2、没有连上短信网网关，请与我们联系    " & vbNewLine & vbNewLine & "   3、已经没有可发送短信，请联系软件服务商    ", MsgBoxStyle.Information, "短信设置")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the other platform option so the two stay exclusive whenever this runs.
    ''' </summary>
    Private Sub pingtai1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pingtai2.Checked = False
    End Sub

    Private Sub pingtai2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pingtai1.Checked = False
    End Sub
End Class
