Imports System.IO
Imports System.Reflection
Imports Xunit

' The forms and user controls read their icons, images and My.Resources from the resources the
' build embeds (.resx beside each designer, My/Resources/Resources.resx); a missing one throws
' while the screen is built.
Public Class ResourceTests
    <Fact>
    Public Sub EveryFormAndUserControlCanBeBuilt()
        TestSupport.FreshDb()
        Dim failed As New List(Of String)
        For Each file As String In {"LanlaLin.exe", "LORRIDEX.dll", "CallaFen.dll", "AlvaDex.dll", "USBKey.dll",
                                    "updater.exe", "Help.exe", "CRMUpdate.exe", "TANCHUANG.exe"}
            Dim asm As Assembly = Assembly.LoadFrom(Path.Combine(Application.StartupPath, file))
            For Each t As Type In asm.GetTypes()
                If t.IsAbstract OrElse t.ContainsGenericParameters OrElse t.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
                If Not GetType(Form).IsAssignableFrom(t) AndAlso Not GetType(UserControl).IsAssignableFrom(t) Then Continue For
                TestSupport.AnswerDialogs(
                    Sub()
                        Try
                            CType(Activator.CreateInstance(t), Control).Dispose()
                        Catch ex As TargetInvocationException
                            failed.Add(file & " " & t.FullName & ": " & ex.InnerException.ToString())
                        End Try
                    End Sub)
            Next
        Next
        Assert.True(failed.Count = 0, String.Join(vbLf & vbLf, failed))
    End Sub
End Class
