' Created by 002's MenuClick for the ribbon button CNotepad (Tag "class"): like TANCHUANG, the
' constructor does the job, starting notepad.exe as CommonTools does.
Public Class CNotepad
    Public Sub New()
        Try
            Process.Start("notepad.exe")
        Catch ex As Exception
        End Try
    End Sub
End Class
