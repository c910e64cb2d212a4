' Edits the SMS settings kept in SYS_INFO. On load the shared connection is opened and LoadSet
' copies the first row into the text boxes, check boxes and platform radio buttons; ButtonX1
' writes them back as a Hashtable of column names to values, with flags as "Y"/"N" and the
' platform as "1" or "2" both ways. ButtonX4 asks the chosen platform's web service how many
' messages remain. The window fades through AnimateWindow and is dragged by PictureBox1, whose
' mouse handlers share the drag flag and click offset.
Imports System.Data.OleDb
Imports CallaFen
Imports System.Runtime.InteropServices
Partial Public Class MsmSet1
    ''' <summary>
    ''' Bound to the shared connection and the SYS_INFO table when the form is built, so every Find
    ''' and Update here goes through that connection.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "SYS_INFO")
    Private oOriginalRegion As System.Drawing.Region = Nothing
    ''' <summary>
    ''' Set by MouseDown and cleared by MouseUp; MouseMove only moves the form while it is True.
    ''' </summary>
    Private bFormDragging As Boolean = False
    ''' <summary>
    ''' Cursor position inside PictureBox1 at MouseDown, kept so the form keeps the same offset
    ''' under the cursor while dragging.
    ''' </summary>
    Private oPointClicked As System.Drawing.Point

#Region "窗体动画效果"
    Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Const AW_HOR_POSITIVE = &H1
    Const AW_HOR_NEGATIVE = &H2
    Const AW_VER_POSITIVE = &H4
    Const AW_VER_NEGATIVE = &H8
    Const AW_CENTER = &H10
    Const AW_HIDE = &H10000
    Const AW_ACTIVATE = &H20000
    Const AW_SLIDE = &H40000
    Const AW_BLEND = &H80000
#End Region

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器所必需的
        InitializeComponent()

        ' PictureBox1_MouseDown has no Handles clause, so dragging only starts because of this
        ' wiring.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    ''' <summary>
    ''' Closes the shared connection when the form is disposed, pairing with the open in Load.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AW_ACTIVATE Or AW_BLEND gives a 200 ms fade-in.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)  '窗口淡入效果
        Me.UpdateStyles()
        ' The connection must be open before LoadSet runs its query.
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        LoadSet()
    End Sub

    ''' <summary>
    ''' Every column is written on each save, so the record always mirrors the whole form.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim mydt As New Hashtable
        mydt.Add("SMS_ACCOUT", SMS_ACCOUT.Text)
        mydt.Add("SMS_PASSWORD", SMS_PASSWORD.Text)
        If IS_SEND_NEWMEMBER_SMS.Checked = False Then
            mydt.Add("IS_SEND_NEWMEMBER_SMS", "N")
        Else
            mydt.Add("IS_SEND_NEWMEMBER_SMS", "Y")
        End If
        If IS_SEND_CHARGE_SMS.Checked = False Then
            mydt.Add("IS_SEND_CHARGE_SMS", "N")
        Else
            mydt.Add("IS_SEND_CHARGE_SMS", "Y")
        End If
        If IS_SEND_DEAL_SMS.Checked = False Then
            mydt.Add("IS_SEND_DEAL_SMS", "N")
        Else
            mydt.Add("IS_SEND_DEAL_SMS", "Y")
        End If
        ' If neither radio button is checked, SMS_Platform is left out of the table and only the
        ' other columns are passed to Update.
        If pingtai1.Checked = True Then
            mydt.Add("SMS_Platform", "1")
        ElseIf pingtai2.Checked = True Then
            mydt.Add("SMS_Platform", "2")
        End If
        mydt.Add("SMS_SEND_NAME", SMS_SEND_NAME.Text)
        mydb.Update(mydt, "")
        MsgBox("    数据更新成功！   ", MsgBoxStyle.Information, "短信设置")
    End Sub

    ''' <summary>
    ''' Reads only row 0, so the table needs at least one row; on an empty result Rows(0) raises and
    ''' the controls are not filled.
    ''' </summary>
    Public Sub LoadSet()
        Dim dtt As New DataTable
        dtt = mydb.Find("", "", "")
        SMS_ACCOUT.Text = dtt.Rows(0)("SMS_ACCOUT").ToString
        SMS_PASSWORD.Text = dtt.Rows(0)("SMS_PASSWORD").ToString

        SMS_SEND_NAME.Text = dtt.Rows(0)("SMS_SEND_NAME").ToString
        ' Only an exact "N" clears the box; any other stored value, including a null one, checks
        ' it.
        If dtt.Rows(0)("IS_SEND_NEWMEMBER_SMS").ToString = "N" Then
            IS_SEND_NEWMEMBER_SMS.Checked = False
        Else
            IS_SEND_NEWMEMBER_SMS.Checked = True
        End If

        If dtt.Rows(0)("IS_SEND_CHARGE_SMS").ToString = "N" Then
            IS_SEND_CHARGE_SMS.Checked = False
        Else
            IS_SEND_CHARGE_SMS.Checked = True
        End If

        If dtt.Rows(0)("IS_SEND_DEAL_SMS").ToString = "N" Then
            IS_SEND_DEAL_SMS.Checked = False
        Else
            IS_SEND_DEAL_SMS.Checked = True
        End If
        ' The Try swallows any error here, such as a missing SMS_Platform column, so the radio
        ' buttons keep their designer state.
        Try
            ' An empty platform value counts as platform 1; a value other than "", "1" or "2"
            ' leaves both buttons unchanged.
            If dtt.Rows(0)("SMS_Platform").ToString = "1" Or dtt.Rows(0)("SMS_Platform").ToString = "" Then
                pingtai1.Checked = True
                pingtai2.Checked = False
            ElseIf dtt.Rows(0)("SMS_Platform").ToString = "2" Then
                pingtai1.Checked = False
                pingtai2.Checked = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Try
            ' Uses the current, possibly unsaved, account and password text, not the stored
            ' values.
            If pingtai1.Checked = True Then
                Dim link As New com.mb345.LinkWS
                Dim smsCount As Integer = 0
                smsCount = link.SelSum(SMS_ACCOUT.Text, SMS_PASSWORD.Text)
                If smsCount > 0 Then
                    MsgBox("   该账号还有" & smsCount & "条短信  ", MsgBoxStyle.Information, "短信设置")
                Else
                    MsgBox("   您设置的账号可能存在以下问题： " & vbCrLf & vbCrLf & "   1、账号没有注册  2、账号或密码错误  3、已经没有可发送短信 " & vbCrLf & "   4、其他未知错误", MsgBoxStyle.Information, "短信设置")
                End If
            ElseIf pingtai2.Checked = True Then
                Dim sms As New bayouduanxing
                Dim remain As String = "0"
                remain = sms.tiaosu(SMS_ACCOUT.Text, SMS_PASSWORD.Text)
                ' tiaosu returns text, so CDbl converts it; text that is not a number raises and
                ' falls through to the general error message below.
                If CDbl(remain) > 0 Then
                    MsgBox("   该账号还有" & remain & "条短信  ", MsgBoxStyle.Information, "短信设置")
                Else
                    MsgBox("   您设置的账号可能存在以下问题： " & vbCrLf & vbCrLf & "   1、账号没有注册  2、账号或密码错误  3、已经没有可发送短信 " & vbCrLf & "   4、其他未知错误", MsgBoxStyle.Information, "短信设置")
                End If
            End If

        Catch ex As Exception
            MsgBox("   可能存在以下问题： " & vbCrLf & vbCrLf & "   1、您没有连上互联网 " & vbCrLf & vbCrLf & "   2、没有连上短信网网关，请与我们联系    " & vbCrLf & vbCrLf & "   3、已经没有可发送短信，请联系软件服务商    ", MsgBoxStyle.Information, "短信设置")
        End Try
    End Sub

    Private Sub pingtai1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pingtai2.Checked = False
    End Sub

    Private Sub pingtai2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pingtai1.Checked = False
    End Sub

    ''' <summary>
    ''' Both pictures close the form, fading out for 100 ms before Close.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim pPointMovedTo As System.Drawing.Point = Me.PointToScreen(New System.Drawing.Point(e.X, e.Y))

            ' The new location is the cursor's screen point minus the click offset, with the
            ' caption and border heights also taken off Y. For example, a click at (10,5), a
            ' screen point of (300,200), caption 23 and border 1 give (290,171).
            pPointMovedTo.Offset(oPointClicked.X * -1, _
             (oPointClicked.Y + System.Windows.Forms.SystemInformation.CaptionHeight + _
             System.Windows.Forms.SystemInformation.BorderSize.Height) * -1)

            Me.Location = pPointMovedTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' PictureBox5 is shown while the cursor is over PictureBox4 or PictureBox5 and hidden when it
    ''' leaves PictureBox5.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True

    End Sub
End Class
