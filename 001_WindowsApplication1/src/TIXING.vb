' Builds a Jet OLE DB connection to MkData.mdb in the startup folder when constructed, and
' loadSysInfo reads Sys_Info through it.
Imports System.Data.OleDb
Public Class TIXING
    Public DbName As String
    Public Connstr As String
    Public OleConn As OleDbConnection
    Public ICO As CallaFen.Cini
    Public Sub New()
        DbName = Application.StartupPath & "\MkData.mdb"
        Connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DbName
        OleConn = New OleDbConnection(Connstr)
        ICO = New CallaFen.Cini
    End Sub
    Public Function loadSysInfo() As DataRow
        Dim mydb As New TableDatabase(OleConn, "Sys_Info")
        Dim temp As DataTable = mydb.Find("", "", "")
        ' Rows(0) throws if Find returns no rows, and only the first row is returned.
        Dim myRow As DataRow = temp.Rows(0)
        mydb = Nothing
        Return myRow
    End Function

End Class
