' Created by 002's MenuClick for the ribbon button Calc (Tag "class"): like TANCHUANG, the
' constructor does the job, starting calc.exe as CommonTools does.
Public Class Calc
    Public Sub New()
        Try
            Process.Start("calc.exe")
        Catch ex As Exception
        End Try
    End Sub
End Class
