' Shows a calendar page in a window that fades in on load and fades out on close, loading
' calendar.htm from the application's startup folder into WebBrowser1. Pressing on PictureBox1
' sets the drag flag and the press point, mouse moves reposition the form while the flag is set,
' and releasing clears it. Hovering PictureBox4 reveals PictureBox5, and leaving PictureBox5 hides
' it again.
Imports System.Runtime.InteropServices
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class Calendar1
#Region "窗體動畫"
    ''' <summary>
    ''' Windows API call that plays a show or hide animation; the flags below are OR-combined into
    ''' dwFlags.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    Const AW_HOR_POSITIVE As Integer = &H1
    Const AW_HOR_NEGATIVE As Integer = &H2
    Const AW_VER_POSITIVE As Integer = &H4
    Const AW_VER_NEGATIVE As Integer = &H8
    Const AW_CENTER As Integer = &H10
    Const AW_HIDE As Integer = &H10000
    Const AW_ACTIVATE As Integer = &H20000
    Const AW_SLIDE As Integer = &H40000
    Const AW_BLEND As Integer = &H80000

#End Region

#Region "層叠菜單定義"
    Private oOriginalRegion As Region = Nothing
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point
#End Region

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here rather than with Handles; without it the drag flag would never
        ' be set.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub Calendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Blend fades the form in over 200 ms, and activate gives it focus.
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()
        WebBrowser1.Navigate(Application.StartupPath & "\calendar.htm")
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' A 100 ms fade-out plays before Close disposes the form.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.MouseEventArgs) _
                                     Handles PictureBox1.MouseMove
        If bFormDragging = True Then
            Dim point As Point
            point = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracts the press point plus caption and border heights. Example: a screen point
            ' of (300,200), a press at (10,5), a caption of 23 and a border of 1 put the form at
            ' (290,171).
            point.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + _
            SystemInformation.BorderSize.Height) * -1)
            Me.Location = point
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.MouseEventArgs) _
                                   Handles PictureBox1.MouseUp
        ' Clearing the flag stops later mouse moves from dragging the form.
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        ' Leaving PictureBox5 hides it, so PictureBox5 shows only while the pointer is over
        ' PictureBox4 or PictureBox5.
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

End Class
