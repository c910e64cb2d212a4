' Builds a comma-separated list of phone numbers and a message, then sends them as a group SMS.
' The SelectMember dialog raises OK with the chosen numbers, and these are appended to TextBoxX1.
' The message box keeps a live character count against 300. On send, SMS_Platform picks the
' gateway: "1" or empty uses Cmsm, "2" uses bayouduanxing, and any other value sends nothing.
Imports CallaFen.CallaFen
Public Class MSM
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "SYS_INFO")
    Private WithEvents myform As New SelectMember
    Dim SysInfo As DataRow
    Public Sub New()
        '初始化
        SysInfo = MK.loadSysInfo()
        ' 此调用是设计器所必需的。
        InitializeComponent()
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        myform.ShowDialog()
    End Sub
    ''' <summary>
    ''' A comma goes in only when the box already has text, so repeated selections build up, e.g.
    ''' "a" then "b,c" gives "a,b,c".
    ''' </summary>
    Private Sub myform_OK(ByVal TelList As String) Handles myform.OK
        If TextBoxX1.Text = "" Then
            TextBoxX1.Text = TelList
        Else
            TextBoxX1.Text = TextBoxX1.Text & "," & TelList
        End If
        myform.Close()
    End Sub
    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msg.TextChanged
        Label12.Text = msg.Text.Length
        ' E.g. 120 characters shows 180 remaining, and past 300 the figure goes negative.
        CharNum.Text = 300 - msg.Text.Length
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' This checks the length of the whole list, not of each number.
        If TextBoxX1.Text.Length < 11 Then
            MsgBox("   请录入手机号！    ", MsgBoxStyle.Information, "群发手机短信")
            Exit Sub
        End If
        If msg.Text.Length < 3 Then
            MsgBox("   请录入发送的短信内容，不得低于3个字，多于65个字时自动转为两条以上内容！    ", MsgBoxStyle.Information, "群发手机短信")
            Exit Sub
        End If
        ' Settings are read again through MK.loadSysInfo here rather than taken from SysInfo.
        If MK.loadSysInfo().Item("SMS_Platform").ToString = "1" Or MK.loadSysInfo().Item("SMS_Platform").ToString = "" Then
            Dim SMS As New Cmsm(MK.loadSysInfo().Item("SMS_ACCOUT").ToString, MK.loadSysInfo().Item("SMS_PASSWORD").ToString, TextBoxX1.Text, _
                                   msg.Text & MK.loadSysInfo().Item("SMS_SEND_NAME").ToString, "群发手机短信", Me.Tag("ADMIN_ID"))
            SMS.BatchSend()
            ' A non-empty Err after BatchSend counts as failure.
            If SMS.Err <> "" Then
                MsgBox("   短信群发失败！    ", MsgBoxStyle.Information, "群发手机短信")
            End If
        ElseIf MK.loadSysInfo().Item("SMS_Platform").ToString = "2" Then
            Dim sms2 As New bayouduanxing
            sms2.duanxinglr(TextBoxX1.Text, msg.Text, "群发手机短信", Me.Tag("ADMIN_ID"))
            sms2.bayoudx(MK.loadSysInfo().Item("SMS_ACCOUT").ToString, MK.loadSysInfo().Item("SMS_PASSWORD").ToString, msg.Text & MK.loadSysInfo().Item("SMS_SEND_NAME").ToString, TextBoxX1.Text, "Y")
        End If
    End Sub
End Class
