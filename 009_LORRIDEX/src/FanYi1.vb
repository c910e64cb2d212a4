''' <summary>
''' 翻译 (CommonTools). The code holds nothing of the translate window's behaviour, so this is only
''' what its caller uses: the window and its close icon PictureBox5.
''' </summary>
Public Class FanYi1
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents PictureBox5 As New PictureBox

    Public Sub New()
        Me.Text = "翻译"
        Me.Controls.Add(PictureBox5)
    End Sub
End Class
