' Stand-in for the Windows programs the code starts by name and this machine lacks: calc.exe (计算器) and
' notepad.exe (记事本). One program, built as calc.exe and copied as notepad.exe: a window that says which
' Windows program it stands in for, nothing more.
Module HostProgram
    Sub Main()
        Dim name As String = IO.Path.GetFileName(Application.ExecutablePath)
        Dim window As New Form With {.Text = name, .ClientSize = New Size(360, 80)}
        window.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                            .Text = "Stand-in for the Windows program " & name})
        Application.Run(window)
    End Sub
End Module
