''' <summary>
''' The "1" skin of frmClassManger (班次管理) that PersonnelManagement opens: frmClassManger's shift
''' pages under the borderless title bar with the close icons, as frmCheck1 is to frmCheck.
''' </summary>
Public Class frmClassManger1
#Region "--------动画效果-----"
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point

    Public Declare Auto Function AnimateWindow Lib "user32" _
                       (ByVal hwnd As IntPtr, _
                        ByVal dwTime As Integer, _
                        ByVal dwFlags As Integer) As Boolean
    Private Const AW_HIDE As Integer = &H10000
    Private Const AW_BLEND As Integer = &H80000
#End Region

    Public Sub New()
        InitializeComponent()
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND + AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point = Me.PointToScreen(New Point(e.X, e.Y))
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + System.Windows.Forms.SystemInformation.CaptionHeight + System.Windows.Forms.SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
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

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

End Class
