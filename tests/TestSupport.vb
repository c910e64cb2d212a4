Imports System.IO
Imports Xunit

' The tests share one MkData.mdb, the WinForms message loop and the program's module fields:
' they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: OwnFormsPerTest>

' xunit may run each test on another thread: before a test, the program's files are in out/; after it, the
' forms it opened are disposed on its thread (a later test's message box would otherwise redraw them
' from another thread, which crashes Mono's GDI+).
Public Class OwnFormsPerTestAttribute
    Inherits Xunit.Sdk.BeforeAfterTestAttribute

    Public Overrides Sub Before(ByVal methodUnderTest As Reflection.MethodInfo)
        UseOutAsStartupPath()
    End Sub

    Public Overrides Sub After(ByVal methodUnderTest As Reflection.MethodInfo)
        For Each f As Form In OpenFormsNow()
            f.Dispose()
        Next
    End Sub
End Class

' Helpers for the tests: a fresh MkData.mdb where the program looks for it, and an answerer for
' the message boxes the program's code shows.
Public Module TestSupport

    ' The test host runs as "mono <sdk>/TestHostNetFramework/testhost.net48.exe", so
    ' Application.StartupPath (the folder of the command line's first argument under Mono) is the
    ' SDK's folder. Mono's own runtime call points the first argument into out/, where the tests
    ' and the program's files are, before any code reads the path.
    Private Declare Function mono_runtime_set_main_args Lib "__Internal" (ByVal argc As Integer, ByVal argv() As String) As Integer

    Public Sub UseOutAsStartupPath()
        Dim outDir As String = Path.GetDirectoryName(New Uri(Reflection.Assembly.GetExecutingAssembly().CodeBase).LocalPath)
        If Application.StartupPath <> outDir Then
            Dim args() As String = Environment.GetCommandLineArgs()
            args(0) = Path.Combine(outDir, Path.GetFileName(args(0)))
            mono_runtime_set_main_args(args.Length, args)
        End If
        KeepMkData()
    End Sub

    ' The run leaves out/MkData.mdb as it found it (the user's data, or the build's fresh file): a copy
    ' is kept before a test first opens it and put back when xunit unloads the tests' AppDomain at the
    ' run's end (Mono's test host is then ended without ProcessExit). A copy left by a run that never
    ' ended is the one put back.
    Private keptDb As String

    Private Sub KeepMkData()
        If keptDb IsNot Nothing Then Return
        Dim db As String = Path.Combine(Application.StartupPath, "MkData.mdb")
        keptDb = db & ".beforetests"
        If Not File.Exists(keptDb) Then File.Copy(db, keptDb)
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                            File.Delete(db & "-journal")
                                                            File.Copy(keptDb, db, True)
                                                            File.Delete(keptDb)
                                                        End Sub
    End Sub

    ' Makes a fresh out/MkData.mdb from out/MkData.sql (both in Application.StartupPath, where
    ' the program opens it) and returns the connection string the program builds (MK.Connstr).
    Public Function FreshDb() As String
        UseOutAsStartupPath()
        CloseProgramConnection()
        Dim dir As String = Application.StartupPath
        Dim db As String = Path.Combine(dir, "MkData.mdb")
        File.Delete(db)
        File.Delete(db & "-journal")
        Dim psi As New ProcessStartInfo("sqlite3", """" & db & """ "".read '" & Path.Combine(dir, "MkData.sql") & "'""") With {.UseShellExecute = False}
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("sqlite3 failed to make " & db)
        End Using
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dir & "\MkData.mdb"
    End Function

    ' The program's one connection (MK.OleConn) would stay on the file that FreshDb replaces. In a
    ' method of its own: Mono starts MK, which reads MkData.mdb, when it compiles a method naming it.
    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Sub CloseProgramConnection()
        If LORRIDEX.MK.OleConn.State = ConnectionState.Open Then LORRIDEX.MK.OleConn.Close()
    End Sub

    ' The forms open now. A screen's own thread may open or close one while the list is read: it is
    ' then read again.
    Public Function OpenFormsNow() As Form()
        Do
            Try
                Return Application.OpenForms.Cast(Of Form).ToArray()
            Catch ex As InvalidOperationException
            End Try
        Loop
    End Function

    ' Runs action on this thread and answers every modal dialog it opens (MessageBox.Show under
    ' Mono is a modal Form) with the given result. Returns the texts of the message boxes.
    Public Function AnswerDialogs(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In OpenFormsNow()
                        If Not f.Modal Then Continue For
                        If f.DialogResult <> DialogResult.None Then f.Close() : Continue For ' answered, still open
                        Dim msg As Reflection.FieldInfo = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                        texts.Add(If(msg IsNot Nothing, CStr(msg.GetValue(f)), f.Text))
                        f.DialogResult = answer
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    ' A click on a button; one on a tab page not in front (the user brings the page up first) or a
    ' picture is raised by the control's own OnClick.
    Public Sub Press(ByVal c As Control)
        If TypeOf c Is IButtonControl AndAlso c.CanSelect Then
            CType(c, IButtonControl).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
        End If
    End Sub

    ' A control or WithEvents field of a screen (the designers declare them Friend).
    Public Function F(ByVal o As Object, ByVal name As String) As Object
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        Dim p As Reflection.PropertyInfo = o.GetType.GetProperty(name, flags)
        If p IsNot Nothing Then Return p.GetValue(o, Nothing)
        Return o.GetType.GetField(name, flags).GetValue(o)
    End Function

    ' The UserControl as MenuClick docks it (the operator's row as Tag), or the Form twin as a section
    ' panel opens it (caozuoyuan set; shown, not modal, so the test goes on).
    Public Function ShowScreen(ByVal o As Object, ByVal operatorRow As DataRow) As Object
        If TypeOf o Is Form Then
            If o.GetType.GetMethod("caozuoyuan") IsNot Nothing Then o.caozuoyuan(operatorRow("ADMIN_ID"))
            o.Show()
        Else
            o.Tag = operatorRow
            Dim host As New Form With {.Size = New Size(1040, 700)}
            o.Dock = DockStyle.Fill
            host.Controls.Add(o)
            host.Show()
        End If
        Application.DoEvents()
        Return o
    End Function
End Module
