''' <summary>
''' 翻译 (CommonTools). The code holds nothing of the translate window's behaviour, so this is only
''' the window its caller opens: the title bar and the close icons (PictureBox4, PictureBox5).
''' </summary>
Public Class FanYi1


    Private oOriginalRegion As Region = Nothing
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point


    Public Declare Auto Function AnimateWindow Lib "user32" Alias "AnimateWindow" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Const AW_HOR_POSITIVE As Int32 = &H1
    Const AW_HOR_NEGATIVE As Int32 = &H2
    Const AW_VER_POSITIVE As Int32 = &H4
    Const AW_VER_NEGATIVE As Int32 = &H8
    Const AW_CENTER As Int32 = &H10
    Const AW_HIDE As Int32 = &H10000
    Const AW_ACTIVATE As Int32 = &H20000
    Const AW_SLIDE As Int32 = &H40000
    Const AW_BLEND As Int32 = &H80000

    Public Sub New()
        InitializeComponent()
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub FanYi1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fades the form in over 200 ms and activates it. This runs in Load, before the form is
        ' first shown.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
    End Sub

    ''' <summary>
    ''' PictureBox4 and PictureBox5 sit at the same point (353,5), so either icon closes the form.
    ''' AnimateWindow returns only after the 100 ms fade-out, so Close runs on an already hidden
    ''' window.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then

            Dim oPoint As New Point(e.X, e.Y)
            oPoint = PointToScreen(oPoint)
            ' If the click point is (10,5), caption height is 23 and border height is 1, the form
            ' moves to the cursor's screen point minus (10,29).
            oPoint.Offset((oPointClicked.X * -1), (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Location = oPoint

        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub


    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        ' Hovering over PictureBox4 shows PictureBox5 on top of it. Leaving PictureBox5 hides it
        ' again.
        PictureBox5.Visible = True
    End Sub

End Class
