' Stand-in for Visual Basic's AppActivate, which under Mono brings no window forward: the process
' with the given id becomes the one that the keys of the SendKeys stand-in (stubs/SendKeys.vb) go
' to. Compiled into the main project; Form1's calls reach it before the imported one.
Public Module PromptWindow

    Public Sub AppActivate(ByVal ProcessId As Integer)
        ' Throws, as the real one does, when no process has that id.
        Process.GetProcessById(ProcessId)
        ' Another prompt has an input line of its own, empty at first.
        If ProcessId <> SendKeys.ProcessId Then
            SendKeys.ProcessId = ProcessId
            SendKeys.Line = ""
            SendKeys.Caret = 0
        End If
    End Sub

End Module
