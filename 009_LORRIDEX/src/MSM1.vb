''' <summary>
''' A form for sending bulk SMS: the operator gathers phone numbers through a SelectMember dialog,
''' types the message, and sends it through one of two platforms chosen by the SMS_Platform system
''' setting. Each selection from the dialog is added to TextBoxX1 as a comma-separated list. The
''' operator name passed to caozuoyuan goes with every send, and stays an empty string if it is
''' never set. The borderless window fades in and out through AnimateWindow, and it is dragged by
''' PictureBox1 mouse events that share bFormDragging and oPointClicked.
''' </summary>
Public Class MSM1
    Inherits System.Windows.Forms.Form

    Private WithEvents myform As New SelectMember
    Dim SysInfo As DataRow = CALNELIA.loadSysInfo()
    Dim caozuoyuan1 As String = ""

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
    
        myform.ShowDialog()
    End Sub

    ''' <summary>
    ''' Adds the dialog's numbers after a comma when some are already present, so "a" followed by
    ''' "b" gives "a,b", and then closes the dialog.
    ''' </summary>
    Private Sub myform_OK(ByVal TelList As String) Handles myform.OK
    
        If TextBoxX1.Text = "" Then
            TextBoxX1.Text = TelList
        Else
            TextBoxX1.Text = TextBoxX1.Text & "," & TelList
        End If


        myform.Close()

    End Sub

    Public Sub caozuoyuan(ByVal czy As String)
        caozuoyuan1 = czy
    End Sub

    Private Sub TextBoxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msg.TextChanged
    
        Label12.Text = msg.Text.Length
        ' Shows the characters left out of 300, so 120 typed shows 180. Past 300 the value goes
        ' negative.
        CharNum.Text = 300 - msg.Text.Length
    End Sub


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ''验证
        If TextBoxX1.Text.Length < 11 Then
            MsgBox("   请录入手机号！    ", MsgBoxStyle.Information, "群发短消息")
            Exit Sub
        End If

        If msg.Text.Length < 3 Then
            MsgBox("   请录入发送的短信内容，不得低于3个字，多于65个字时自动转为两条以上内容！    ", MsgBoxStyle.Information, "群发短消息")
            Exit Sub
        End If


        ' A setting of "1" or an empty one uses Cmsm, and "2" uses bayouduanxing. Any other value
        ' sends nothing and shows no message. Both paths add SMS_SEND_NAME to the end of the text.
        If CALNELIA.loadSysInfo()("SMS_Platform").ToString() = "1" Or CALNELIA.loadSysInfo()("SMS_Platform").ToString() = "" Then

            Dim SMS As Cmsm
            SMS = New Cmsm(CALNELIA.loadSysInfo()("SMS_ACCOUT").ToString(), CALNELIA.loadSysInfo()("SMS_PASSWORD").ToString(), TextBoxX1.Text, msg.Text & CALNELIA.loadSysInfo()("SMS_SEND_NAME").ToString(), "群发手机短信", caozuoyuan1)

            SMS.BatchSend()
            ' Only this path reports failure, which it detects as a non-empty Err after BatchSend.
            If SMS.Err <> "" Then
                MsgBox("   短信群发失败！    ", MsgBoxStyle.Information, "群发短消息")
            End If

        ElseIf CALNELIA.loadSysInfo()("SMS_Platform").ToString() = "2" Then
            Dim sms2 As New bayouduanxing
            ' The record call gets the bare text, and the send call after it gets the text with
            ' the sender name added.
            sms2.duanxinglr(TextBoxX1.Text, msg.Text, "群发手机短信", caozuoyuan1)

            sms2.bayoudx(CALNELIA.loadSysInfo()("SMS_ACCOUT").ToString(), CALNELIA.loadSysInfo()("SMS_PASSWORD").ToString(), msg.Text & CALNELIA.loadSysInfo()("SMS_SEND_NAME").ToString(), TextBoxX1.Text, "Y")

        End If
    End Sub
 

    '顶部渐渐显示
    Public Declare Auto Function AnimateWindow Lib "user32" Alias "AnimateWindow" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean


    Private Const AW_HOR_POSITIVE = &H1
    Private Const AW_HOR_NEGATIVE = &H2
    Private Const AW_VER_POSITIVE = &H4
    Private Const AW_VER_NEGATIVE = &H8
    Private Const AW_CENTER = &H10
    Private Const AW_HIDE = &H10000
    Private Const AW_ACTIVATE = &H20000
    Private Const AW_SLIDE = &H40000
    Private Const AW_BLEND = &H80000


    Private Sub MSM1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms. Show after that keeps it visible.
        Call AnimateWindow(Me.Handle, 200, AW_ACTIVATE + AW_BLEND)
        Me.UpdateStyles()
        Me.Show()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Fades out over 100 ms before Close.
        Call AnimateWindow(Me.Handle, 100, AW_HIDE + AW_BLEND)
        Close()
    End Sub

    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If (bFormDragging = True) Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracts the click point plus the caption and border heights, so the window moves
            ' along with the cursor from where the drag began.
            oPointMoveTo.Offset((oPointClicked.X * -1), (((oPointClicked.Y + SystemInformation.CaptionHeight) + SystemInformation.BorderSize.Height) * -1))
            Me.Location = oPointMoveTo
        End If
    End Sub

    '拖动
    Dim oOriginalRegion As Region = Nothing

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True

        oPointClicked = New Point(e.X, e.Y)

    End Sub


    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 becomes visible while the cursor is over it or over PictureBox4, and hides
        ' when the cursor leaves it.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

    ''' <summary>
    ''' Raises Opacity from 0 in steps of 0.02 every 5 ms, about 50 steps. DoEvents lets each step
    ''' repaint. Adding floating-point steps can stop just under 1, so the final line sets the
    ''' window fully opaque.
    ''' </summary>
    Sub xiaogou() '窗体渐渐显示
        Dim mya As Double
        mya = 0
        While mya <= 1
            Me.Opacity = mya
            Application.DoEvents()
            Threading.Thread.Sleep(5)
            mya += 0.02
        End While
        Me.Opacity = 1
    End Sub
End Class
