Imports System.Threading
Imports System.Net
Imports System.IO
''' <summary>
''' Runs an updater window. On load it fetches the server version file and closes if the versions
''' match. A click then starts a thread that stops named processes, downloads and copies the listed
''' files, merges a bundled Access database schema and records the new version. That thread reaches
''' controls only through Invoke with ChangeText.
''' </summary>
Public Class Form1

    '声明更新类的Cini
    Dim CurrPath = Application.StartupPath
    Dim ServerIni As String = "http://update.example/huangjingbanUpdate/ServerVer.dll"
    Dim ServerPath As String = "http://update.example/huangjingbanUpdate/Files/"
    ''' <summary>
    ''' LocalPath is built from CurrPath when the form is created and ends in a backslash; downloads
    ''' land here and the folder is removed after a finished update.
    ''' </summary>
    Dim LocalPath As String = CurrPath & "\update\"

    ''' <summary>
    ''' Two separate WebClient instances: WcIni fetches the version file during Load, and WcFiles
    ''' fetches the listed files on the update thread.
    ''' </summary>
    Private WithEvents WcIni As New WebClient
    Private WithEvents WcFiles As New WebClient
    Dim Cini As New Cini

    ''' <summary>
    ''' SeverVer is set once in Form1_Load and read later by StarUpdate and the success messages, so
    ''' Load must have read it before an update starts.
    ''' </summary>
    Dim SeverVer As String
    Dim LocalVer As String


    '声明界面改变委托
    Public Delegate Sub dChangeTitle(ByVal Control As Object, ByVal Msg As Object, ByVal Cmd As String)

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The update runs on its own thread so the form keeps repainting; everything that thread
        ' does to controls must therefore go through Invoke.
        Dim t As New Threading.Thread(AddressOf StarUpdate)
        t.Start()
        Label2.Visible = True
        Label3.Visible = True
        Label4.Visible = False
    End Sub
    ''' <summary>
    ''' Merges the schema of FromDbFile into ToDbFile without copying data. Missing tables are
    ''' created empty, and missing columns are added with the source type, size, precision and two
    ''' copied properties. Existing columns are left as they are, and every source view replaces any
    ''' target view of that name. Returns True when all steps finish, and False on any exception
    ''' after closing whichever connection is still open.
    ''' </summary>
    Public Function UpdateTable(ByVal FromDbFile As String, ByVal ToDbFile As String) As Boolean
        Dim FromConn As ADODB.Connection = Nothing    '声明一个Connection，用于连接源数据库
        Dim ToConn As ADODB.Connection = Nothing
        Try
            Dim FromConnString As String
            FromConnString = CreateConnString(FromDbFile)    '创建源数据库字符串
            Dim ToConnString As String
            ToConnString = CreateConnString(ToDbFile)     '创建目标数据库字符串
            FromConn = New ADODB.Connection    '实例化一个Connection，用于连接源数据库
            FromConn.ConnectionString = FromConnString      '设置连接数据库的字符串
            FromConn.Open()      '打开源数据库
            ToConn = New ADODB.Connection
            ToConn.ConnectionString = ToConnString
            ToConn.Open()   '打开目标数据库
            Dim FromCat As New ADOX.Catalog     '实例化一个目录，表示源数据库
            Dim ToCat As New ADOX.Catalog      '实例化一个目录，表示目标数据库
            FromCat.ActiveConnection = FromConn    '将源数据库指向事先打开的Connection，实现数据库的连接
            ToCat.ActiveConnection = ToConn   '将目标数据库指向事先打开的Connection，实现数据库的连接
            Dim FromTable As New ADOX.Table   '实例化一个表，表示源数据库中的表
            Dim FromField As New ADOX.Column     '实例化一个列，表示源数据库中表的列
            Dim ToField As New ADOX.ColumnClass     '实例化一个列，表示目标数据库中表的列
            Dim ToTable As ADOX.Table    '声明一个表，表示目标数据库中的表
            Dim Index As New ADOX.Index
            '枚举获取表
            For Each FromTable In FromCat.Tables
                ' Only entries whose Type is "table" are merged, so system tables and other
                ' catalog entry types are skipped.
                If FromTable.Type.ToLower = "table" Then   '如果是表
                    If Not FindTable(FromTable.Name, ToCat) Then   '如果目标数据库中不存在该表
                        ToTable = New ADOX.Table     '实例化目标Table
                        ToTable.Name = FromTable.Name    '设置目标表名称
                        ToCat.Tables.Append(ToTable)     '添加目标表进数据库（直接添加不含有任何列的表）
                    End If
                    '枚举表中所有的列
                    For Each FromField In FromTable.Columns
                        ' ToCat.Tables(FromTable.Name) is looked up by name, which covers both a
                        ' table just appended above and one that already existed.
                        If Not FindField(FromField.Name, ToCat.Tables(FromTable.Name)) Then   '如果附加的数据表中不存在列
                            ToField = New ADOX.ColumnClass '实例化目标Field
                            ToField.ParentCatalog = ToCat   '设置父目录为附加数据库，否则设置不成功
                            ToField.Name = FromField.Name    '设置列的名称
                            ToField.Type = FromField.Type    '设置列的类型
                            ToField.NumericScale = FromField.NumericScale    '设置列的精度
                            ToField.DefinedSize = FromField.DefinedSize  '设置列的数据长度
                            ToField.Precision = FromField.Precision  '设置列的精度（不设置可能创建日期类型时失败）
                            ToField.Properties("Jet OLEDB:Allow Zero Length").Value = FromField.Properties("Jet OLEDB:Allow Zero Length").Value  '设置"Jet OLEDB:Allow Zero Length"属性（不设置可能导致创建列时失败）
                            ToField.Properties("AutoIncrement").Value = FromField.Properties("AutoIncrement").Value   '设置"AutoIncrement"属性
                            ToCat.Tables(FromTable.Name).Columns.Append(ToField)    '将列添加进目标数据表中
                        End If
                    Next FromField    '枚举下一列

                End If

            Next FromTable  '枚举下一个表
            Dim FromCommand As New ADODB.Command   '实例化一个Command，表示源视图所含有的命令
            Dim FromView As ADOX.View     '声明一个视图，用于枚举所有视图
            For Each FromView In FromCat.Views   '枚举视图
                ' One Command object is reused for all views; its text is replaced on each pass
                ' and it is bound to the target connection so the view is created there.
                FromCommand.CommandText = FromView.Command.CommandText '设置Command的命令文本
                FromCommand.ActiveConnection = ToConn    '设置Command所指向的数据库
                ' Deleting first makes the target view always follow the source, e.g. a changed
                ' query in the new file overwrites the old definition.
                If FindView(FromView.Name, ToCat) Then    '如果目标数据库中存在同名视图
                    ToCat.Views.Delete(FromView.Name)     '删除目标数据库中的同名视图
                End If
                ToCat.Views.Append(FromView.Name, FromCommand)    '向数据库中添加一个视图，命令为FromCommand
            Next FromView  '枚举下一个视图

            FromConn.Close()   '关闭源数据库
            FromConn = Nothing      '释放资源
            ToConn.Close()
            ToConn = Nothing
            FromCat = Nothing
            ToCat = Nothing
            FromTable = Nothing
            FromField = Nothing
            ToField = Nothing
            ToTable = Nothing
            FromView = Nothing
            FromCommand = Nothing
            Return True
        Catch ex As Exception   '如果发生任何错误则代码在此可以捕获错误
            If FromConn IsNot Nothing AndAlso FromConn.State <> ADODB.ObjectStateEnum.adStateClosed Then FromConn.Close()
            If ToConn IsNot Nothing AndAlso ToConn.State <> ADODB.ObjectStateEnum.adStateClosed Then ToConn.Close()
            Return False
        End Try
    End Function
    '查找附加的数据表中是否存在列，如果存在，返回为True，否则返回False
    Public Function FindField(ByVal FieldName As String, ByVal Table As ADOX.Table) As Boolean
        ' Linear, exact name match over the table's columns; unlike FindTable, the name is not
        ' trimmed.
        For Each field As ADOX.Column In Table.Columns
            If field.Name = FieldName Then Return True
        Next field
        Return False
    End Function  '查找附加的数据表中是否存在表，如果存在，返回为True，否则返回False
    ''' <summary>
    ''' Compares each table name with the trimmed TableName, so " Orders " matches "Orders"; a
    ''' catalog with no tables returns False.
    ''' </summary>
    Public Function FindTable(ByVal TableName As String, ByVal cat As ADOX.Catalog) As Boolean
        For Each table As ADOX.Table In cat.Tables
            If table.Name = TableName.Trim Then Return True
        Next table
        Return False
    End Function  '查找附加的数据表中是否存在视图，如果存在，返回为True，否则返回False
    Public Function FindView(ByVal ViewName As String, ByVal cat As ADOX.Catalog) As Boolean
        For Each view As ADOX.View In cat.Views
            If view.Name = ViewName.Trim Then Return True
        Next view
        Return False
    End Function  '创建连接字符串
    ''' <summary>
    ''' The file path is inserted into the Jet OLE DB 4.0 string as given, without quoting.
    ''' </summary>
    Public Function CreateConnString(ByVal DbFile As String) As String
        Dim ConnString As String  '声明连接字符串
        ConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DbFile & ";Jet OLEDB:Engine Type=5"     '设置连接字符串
        Return ConnString    '返回连接字符串
    End Function


    ''' <summary>
    ''' GetProcessesByName takes the name without ".exe"; every matching process is killed, and no
    ''' match does nothing.
    ''' </summary>
    Sub KillProcess(ByVal ProcessesByName As String)
        Dim pro As Process()
        pro = System.Diagnostics.Process.GetProcessesByName(ProcessesByName)
        For i As Integer = 0 To pro.Length - 1
            pro(i).Kill()
        Next
    End Sub

    Sub StarUpdate()

        ' Both processes are stopped before any file is downloaded or copied.
        KillProcess("lorridex")
        KillProcess("CRMUpdate")
        Dim Msg As String = ""
        '查找本地版本文件是否存在
        If Not FindLocalVerFile() Then
            LocalVer = ""
        Else
            LocalVer = Cini.GetINI("update", "ver", "", CurrPath & "\LocalVer.ini")
        End If

        ' When the versions match, nothing happens and the form stays open.
        If SeverVer <> LocalVer Then '板本不一样
            ' The file list comes from the already downloaded ServerVer.ini as names separated by
            ' "|".
            Msg = Cini.GetINI("update", "filelist", "", CurrPath & "\ServerVer.ini")
            DownloadFiles(Msg)
        End If
    End Sub
    ''' <summary>
    ''' Runs on the update thread in two phases: all files are downloaded first, then UpdateFile
    ''' copies them, so a failed download stops before any application file changes. On an exception
    ''' the message is shown in Label1, both buttons are enabled again and the update folder is left
    ''' in place.
    ''' </summary>
    Public Function DownloadFiles(ByVal FileLists As String) As Integer
        Try
            Invoke(New dChangeTitle(AddressOf ChangeText), Label1, "正在准备下载...", "")
            Invoke(New dChangeTitle(AddressOf ChangeText), Button2, False, "Enabled")
            Invoke(New dChangeTitle(AddressOf ChangeText), Button1, False, "Enabled")
            Dim FileNames As Array
            Dim Msg As Integer = 0
            ' Split on "|" always yields at least one entry, so an empty list gives one empty
            ' name. Example: "a.exe|b.dll" gives two names and a progress maximum of 2.
            FileNames = FileLists.Split("|")
            Invoke(New dChangeTitle(AddressOf ChangeText), ProgressBar1, FileNames.Length, "Maximum")
            Dim Currfile As String = ""
            Dim downNum As Integer = 0
            '查找本地更新目录是否存在
            If Not FindUpdate() Then
                '如果本地并没有更新目录则创建更新目录
                Directory.CreateDirectory(LocalPath)
            End If
            For Each s As String In FileNames
                Currfile = s
                downNum += 1
                Invoke(New dChangeTitle(AddressOf ChangeText), Label1, "正在下载" + s, "")
                ' The URL is the file name appended to ServerPath, and ResolveInside keeps the
                ' target under LocalPath; DownloadFile needs that folder to exist, which is why it
                ' is created above.
                WcFiles.DownloadFile(New Uri(ServerPath & s), ResolveInside(LocalPath, s))
                Invoke(New dChangeTitle(AddressOf ChangeText), ProgressBar1, downNum, "Value")
            Next
            ' Files are copied over the application before the version file is replaced, so an
            ' exception while copying leaves LocalVer.ini unchanged and the next run still sees a
            ' different version.
            UpdateFile(FileLists)
            File.Copy(CurrPath & "\ServerVer.ini", CurrPath & "\LocalVer.ini", True)
            Invoke(New dChangeTitle(AddressOf ChangeText), Button2, "更新完成", "Text")
            Invoke(New dChangeTitle(AddressOf ChangeText), Label1, "更新完成", "Text")
            Invoke(New dChangeTitle(AddressOf ChangeText), Button2, False, "Enabled")
            ' The bundled database is never copied by UpdateFile; if present, it is merged into
            ' the application's database here instead.
            If File.Exists(LocalPath & "\MkData.mdb") Then
                '利用UpdateTable函数升级数据表
                If Not UpdateTable(LocalPath & "\MkData.mdb", CurrPath & "\MkData.mdb") Then
                    '如果升级失败则删除版本文件
                    If File.Exists(CurrPath & "\ServerVer.ini") Then
                        ' Removing both version files makes the next run read an empty local
                        ' version, so the update is offered again.
                        File.Delete(CurrPath & "\ServerVer.ini")
                    End If
                    If File.Exists(CurrPath & "\LocalVer.ini") Then
                        File.Delete(CurrPath & "\LocalVer.ini")
                    End If
                    MsgBox("数据库升级失败")
                Else
                    Invoke(New MethodInvoker(AddressOf ShowFinished))
                    MsgBox("更新成功,您已经更新到最新版本!(" + SeverVer + ")！", MsgBoxStyle.Information, "更新成功")
                    Invoke(New dChangeTitle(AddressOf ChangeText), Button2, True, "Enabled")
                End If
            Else
                Invoke(New MethodInvoker(AddressOf ShowFinished))
                MsgBox("升级成功,您已经更新到最新版本!(" + SeverVer + ")！", MsgBoxStyle.Information, "升级成功")
                Invoke(New dChangeTitle(AddressOf ChangeText), Button2, True, "Enabled")
            End If
            ' Cleanup and closing happen for both database outcomes, including a failed merge.
            DeleteDirectory(LocalPath)
            Invoke(New dCloseForm(AddressOf CloseForm))
        Catch ex As Exception
            Invoke(New dChangeTitle(AddressOf ChangeText), Label1, ex.Message, "")
            Invoke(New dChangeTitle(AddressOf ChangeText), Button1, True, "Enabled")
            Invoke(New dChangeTitle(AddressOf ChangeText), Button2, True, "Enabled")
        End Try
    End Function



    '声明关闭窗体委托
    Delegate Sub dCloseForm()

    '声明关闭窗口
    Sub CloseForm()
        Me.Close()
    End Sub

    '显示更新完成界面
    Private Sub ShowFinished()
        Label2.Visible = False
        Label3.Visible = False
        Label5.Visible = True
    End Sub

    ''' <summary>
    ''' Called through Invoke on the UI thread, it dispatches on the control's Name and the Cmd
    ''' string using late binding, so Msg must suit the target property. Label1 always takes Msg as
    ''' Text whatever Cmd is. ProgressBar1 accepts Value and Maximum, and Button1 and Button2 accept
    ''' Enabled and Text; any other name or command does nothing.
    ''' </summary>
    Sub ChangeText(ByVal Control As Object, ByVal Msg As Object, ByVal Cmd As String)
        If Control.Name = "Label1" Then
            Control.Text = Msg
        End If
        If Control.Name = "ProgressBar1" Then
            If Cmd = "Value" Then Control.Value = Msg
            If Cmd = "Maximum" Then Control.Maximum = Msg
        End If
        If Control.Name = "Button1" Or Control.Name = "Button2" Then
            If Cmd = "Enabled" Then Control.Enabled = Msg
            If Cmd = "Text" Then Control.Text = Msg
        End If
    End Sub

    ''' <summary>
    ''' Copies each listed file from the update folder over the same relative name in CurrPath,
    ''' except names whose extension is mdb in any case. The progress bar is reset to the list
    ''' length and counts each name, copied or not.
    ''' </summary>
    Public Function UpdateFile(ByVal FileLists As String) As Integer
        Dim UpdateNum As Integer = 0
        Dim FileNames As Array
        FileNames = FileLists.Split("|")
        Invoke(New dChangeTitle(AddressOf ChangeText), ProgressBar1, FileNames.Length, "Maximum")
        Dim Currfile As String = ""

        Invoke(New dChangeTitle(AddressOf ChangeText), Label1, "正在准备更新...", "")
        Dim count As Integer = 0
        For Each s As String In FileNames
            Currfile = s
            count += 1
            If getFileExName(s).ToLower <> "mdb" Then
                File.Copy(ResolveInside(LocalPath, s), ResolveInside(CurrPath, s), True)
            End If
            Invoke(New dChangeTitle(AddressOf ChangeText), Label1, "正在更新" + s, "")
            Invoke(New dChangeTitle(AddressOf ChangeText), ProgressBar1, count, "Value")
        Next
        Return UpdateNum
    End Function
    Private Function ResolveInside(ByVal BaseDir As String, ByVal FileName As String) As String
        Dim root As String = System.IO.Path.GetFullPath(BaseDir)
        If Not root.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then
            root &= System.IO.Path.DirectorySeparatorChar
        End If
        Dim full As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(root, FileName))
        If Not full.StartsWith(root, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Invalid file name: " & FileName)
        End If
        Return full
    End Function
    ''' <summary>
    ''' Returns the text after the last dot, e.g. "data.v2.MDB" gives "MDB" and "readme" gives an
    ''' empty string.
    ''' </summary>
    Public Function getFileExName(ByVal FileName As String) As String
        Dim fs As Array
        fs = FileName.Split(".")
        If fs.Length > 1 Then
            Return fs(fs.Length - 1)
        Else
            Return ""
        End If
    End Function
   'UpdaeTable函数用于升级数据表，第一个参数表示已存在的数据库，第二个参数表示所要更新的数据库（附加的数据库）



    
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any exception here, including a failed download, closes the form, and so do equal server and
    ''' local versions; a missing local version file counts as empty.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = True
        Label5.Visible = False
        Try
            ' The download is synchronous and holds the UI thread until the version file is saved
            ' beside the application.
            WcIni.DownloadFile(New Uri(ServerIni), CurrPath & "\ServerVer.ini")
            If Not FindServerVerFile() Then
                Me.Close()
            End If
            SeverVer = Cini.GetINI("update", "ver", "", CurrPath & "\ServerVer.ini") '获取服务器版本号

            If Not FindLocalVerFile() Then
                LocalVer = ""
            Else
                LocalVer = Cini.GetINI("update", "ver", "", CurrPath & "\LocalVer.ini") '获取本地版本号
            End If

            If SeverVer = LocalVer Then '板本一样，不需要更新
                Me.Close()
            End If

        Catch ex As Exception
            Me.Close()
        End Try
    End Sub


    Public Function FindLocalVerFile() As Boolean '查找本地版本文件是否存在
        Return File.Exists(CurrPath & "\LocalVer.ini")
    End Function

    Public Function FindServerVerFile() As Boolean '查找服务版本文件是否存在
        Return File.Exists(CurrPath & "\ServerVer.ini")
    End Function

    Public Function FindUpdate() As Boolean '查找更新目录
        Return Directory.Exists(LocalPath)
    End Function

    ''' <summary>
    ''' Deletes the top-level files in Path, then the folder itself.
    ''' </summary>
    Public Sub DeleteDirectory(ByVal Path As String) '删除更新目录
        Dim files() As String = Directory.GetFiles(Path)
        Dim FilePath As String
        For Each FilePath In files
            '删除文件
            File.Delete(FilePath)
        Next FilePath
        Directory.Delete(Path)
    End Sub

End Class
