' Stand-in for the COM libraries ADODB (Connection, Command) and ADOX (Catalog, Tables, Columns,
' Views), which 006 Updater's Form1.UpdateTable uses to bring the tables, columns and views of a new
' MkData.mdb into the shop's one. Here an .mdb is the SQLite database that the Access stand-in
' (stubs/OleDb) keeps, so the catalog lists and changes that database through Mono.Data.Sqlite.
' Column types are read from and written as the schema file's types (TEXT, INT, DOUBLE, DATETIME,
' BOOLEAN, INTEGER PRIMARY KEY AUTOINCREMENT).
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB
    Public Class Connection
        Public Property ConnectionString As String
        Friend Db As SqliteConnection

        ''' <summary>Opens the file named by Data Source; a missing file fails, as with Jet.</summary>
        Public Sub Open()
            Dim file As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            If IO.Path.DirectorySeparatorChar = "/"c Then file = file.Replace("\", "/")
            Db = New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
            Db.Open()
        End Sub

        Public Sub Close()
            Db.Close()
        End Sub

        ''' <summary>adStateOpen from Open until Close, else adStateClosed.</summary>
        Public ReadOnly Property State As Integer
            Get
                Return If(Db IsNot Nothing AndAlso Db.State = ConnectionState.Open, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Friend Function Query(ByVal sql As String, ByVal ParamArray args() As Object) As DataTable
            Using cmd As New SqliteCommand(sql, Db)
                For i = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, args(i))
                Next
                Dim t As New DataTable
                Using r = cmd.ExecuteReader()
                    t.Load(r)
                End Using
                Return t
            End Using
        End Function

        Friend Sub Execute(ByVal sql As String)
            Using cmd As New SqliteCommand(sql, Db)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Class Command
        Public Property CommandText As String
        Public Property ActiveConnection As Object
    End Class
End Namespace

Namespace ADOX
    Public Enum DataTypeEnum
        adInteger = 3
        adDouble = 5
        adDate = 7
        adBoolean = 11
        adVarWChar = 202
    End Enum

    Public Class Catalog
        Private Conn As ADODB.Connection
        ' Tables appended with no column yet: SQLite, like Jet, makes no table without one, so the
        ' table is created with its first appended column.
        Friend ReadOnly NewTables As New List(Of Table)

        Public Property ActiveConnection As Object
            Get
                Return Conn
            End Get
            Set(ByVal value As Object)
                Conn = CType(value, ADODB.Connection)
            End Set
        End Property

        Friend ReadOnly Property Db As ADODB.Connection
            Get
                Return Conn
            End Get
        End Property

        Public ReadOnly Property Tables As Tables
            Get
                Dim list As New List(Of Table)
                For Each r As DataRow In Conn.Query("select name from sqlite_master where type='table' order by name").Rows
                    Dim name As String = r("name").ToString()
                    list.Add(New Table With {.Name = name, .Type = If(name.StartsWith("sqlite_"), "SYSTEM TABLE", "TABLE"), .Catalog = Me})
                Next
                list.AddRange(NewTables)
                Return New Tables(Me, list)
            End Get
        End Property

        Public ReadOnly Property Views As Views
            Get
                Dim list As New List(Of View)
                For Each r As DataRow In Conn.Query("select name, sql from sqlite_master where type='view' order by name").Rows
                    Dim body = Regex.Match(r("sql").ToString(), "^\s*CREATE\s+(?:TEMP(?:ORARY)?\s+)?VIEW\s+(?:IF\s+NOT\s+EXISTS\s+)?(?:""[^""]*""|\[[^\]]*\]|`[^`]*`|\S+)\s*(?:\([^)]*\)\s*)?AS\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                    list.Add(New View With {.Name = r("name").ToString(), .Command = New ADODB.Command With {.CommandText = body.Groups(1).Value, .ActiveConnection = Conn}})
                Next
                Return New Views(Me, list)
            End Get
        End Property
    End Class

    Public Class Tables
        Implements IEnumerable
        Private ReadOnly Cat As Catalog
        Private ReadOnly List As List(Of Table)

        Friend Sub New(ByVal cat As Catalog, ByVal list As List(Of Table))
            Me.Cat = cat : Me.List = list
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Table
            Get
                Dim t = List.Find(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                If t Is Nothing Then Throw New Runtime.InteropServices.COMException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                Return t
            End Get
        End Property

        Public Sub Append(ByVal Item As Object)
            Dim t As Table = CType(Item, Table)
            t.Catalog = Cat
            t.Type = "TABLE"
            Cat.NewTables.Add(t)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class Table
        Public Property Name As String
        Public Property Type As String
        Friend Catalog As Catalog

        Public ReadOnly Property Columns As Columns
            Get
                Dim list As New List(Of Column)
                If Not Catalog.NewTables.Contains(Me) Then
                    Dim sql As String = Catalog.Db.Query("select sql from sqlite_master where name=@p0", Name).Rows(0)(0).ToString()
                    For Each r As DataRow In Catalog.Db.Query("pragma table_info(""" & Name.Replace("""", """""") & """)").Rows
                        list.Add(Column.FromSqlite(r("name").ToString(), r("type").ToString(), CInt(r("pk")) = 1 AndAlso sql.ToUpper().Contains("AUTOINCREMENT")))
                    Next
                End If
                Return New Columns(Me, list)
            End Get
        End Property
    End Class

    Public Class Columns
        Implements IEnumerable
        Private ReadOnly Table As Table
        Private ReadOnly List As List(Of Column)

        Friend Sub New(ByVal table As Table, ByVal list As List(Of Column))
            Me.Table = table : Me.List = list
        End Sub

        ''' <summary>Adds the column to the table, or creates the table with it when it is the table's first.</summary>
        Public Sub Append(ByVal Item As Object)
            Dim c As Column = CType(Item, Column)
            Dim cat As Catalog = Table.Catalog
            Dim q = Function(s As String) """" & s.Replace("""", """""") & """"
            If cat.NewTables.Contains(Table) Then
                cat.Db.Execute("CREATE TABLE " & q(Table.Name) & " (" & q(c.Name) & " " & c.SqliteType(True) & ")")
                cat.NewTables.Remove(Table)
            Else
                cat.Db.Execute("ALTER TABLE " & q(Table.Name) & " ADD COLUMN " & q(c.Name) & " " & c.SqliteType(False))
            End If
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class Column
        Public Property Name As String
        Public Property Type As DataTypeEnum
        Public Property NumericScale As Byte
        Public Property DefinedSize As Integer
        Public Property Precision As Integer
        Public Property ParentCatalog As Catalog
        Public ReadOnly Property Properties As New Properties

        Friend Shared Function FromSqlite(ByVal name As String, ByVal declared As String, ByVal autoIncrement As Boolean) As Column
            Dim d = declared.ToUpper()
            Dim c As New Column With {.Name = name}
            c.Type = If(d.Contains("BOOL"), DataTypeEnum.adBoolean, If(d.Contains("DATE") OrElse d.Contains("TIME"), DataTypeEnum.adDate,
                     If(d.Contains("INT"), DataTypeEnum.adInteger, If(d.Contains("REAL") OrElse d.Contains("FLOA") OrElse d.Contains("DOUB"), DataTypeEnum.adDouble, DataTypeEnum.adVarWChar))))
            Dim size = Regex.Match(d, "\((\d+)\)")
            If size.Success Then c.DefinedSize = CInt(size.Groups(1).Value)
            c.Properties("Jet OLEDB:Allow Zero Length").Value = c.Type = DataTypeEnum.adVarWChar
            c.Properties("AutoIncrement").Value = autoIncrement
            Return c
        End Function

        ' An AutoNumber column can only be the key of a new table: SQLite adds no key to a table it has.
        Friend Function SqliteType(ByVal newTable As Boolean) As String
            Select Case Type
                Case DataTypeEnum.adInteger
                    If newTable AndAlso CBool(Properties("AutoIncrement").Value) Then Return "INTEGER PRIMARY KEY AUTOINCREMENT"
                    Return "INT"
                Case DataTypeEnum.adDouble : Return "DOUBLE"
                Case DataTypeEnum.adDate : Return "DATETIME"
                Case DataTypeEnum.adBoolean : Return "BOOLEAN NOT NULL DEFAULT 0"
                Case Else : Return "TEXT"
            End Select
        End Function
    End Class

    Public Class ColumnClass
        Inherits Column
    End Class

    Public Class Properties
        Private ReadOnly Items As New Dictionary(Of String, [Property])(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal Index As Object) As [Property]
            Get
                If Not Items.ContainsKey(CStr(Index)) Then Items(CStr(Index)) = New [Property]
                Return Items(CStr(Index))
            End Get
        End Property
    End Class

    Public Class [Property]
        Public Property Value As Object
    End Class

    Public Class Index
    End Class

    Public Class View
        Public Property Name As String
        Public Property Command As ADODB.Command
    End Class

    Public Class Views
        Implements IEnumerable
        Private ReadOnly Cat As Catalog
        Private ReadOnly List As List(Of View)

        Friend Sub New(ByVal cat As Catalog, ByVal list As List(Of View))
            Me.Cat = cat : Me.List = list
        End Sub

        Public Sub Append(ByVal Name As String, ByVal Command As Object)
            Cat.Db.Execute("CREATE VIEW """ & Name.Replace("""", """""") & """ AS " & CType(Command, ADODB.Command).CommandText)
        End Sub

        Public Sub Delete(ByVal Item As Object)
            Cat.Db.Execute("DROP VIEW """ & CStr(Item).Replace("""", """""") & """")
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class
End Namespace
