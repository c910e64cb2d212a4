' Creating an instance starts TANCHUANG.exe as a separate process.
Imports Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.Data.SqlClient
Imports MoneyBox


Public Class TANCHUANG
    Public Sub New()
        ' Any exception from starting the process is caught and ignored.
        Try
            Process.Start("TANCHUANG.exe")
        Catch ex As Exception
        End Try
    End Sub

End Class
