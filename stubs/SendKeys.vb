' Stand-in for Windows Forms' SendKeys, which under Mono reaches only this program's own windows:
' the keys edit the input line of the prompt that AppActivate (stubs/AppActivate.vb) chose, as
' they do at a Windows prompt, and {ENTER} submits the line by appending it to the file that the
' stand-in prompt (stubs/windir/system32/cmd.exe) reads: cmd-<process id> in the temp folder. It
' knows only the keys Form1 sends: characters, braced characters such as {+}, {LEFT n},
' {BACKSPACE}, {END}, {ENTER} and ^C. Compiled into the main project; Form1's calls reach it
' before the imported one.
Public Class SendKeys

    Friend Shared ProcessId As Integer
    Friend Shared Line As String = ""
    Friend Shared Caret As Integer

    Public Shared Sub SendWait(ByVal keys As String)
        Dim i As Integer = 0
        Do While i < keys.Length
            Dim key_ As String = keys.Substring(i, 1)
            If key_ = "{" Then
                ' The name runs to the first "}" after its first character, so "{}}" types "}".
                Dim close_ As Integer = keys.IndexOf("}", i + 2)
                key_ = keys.Substring(i + 1, close_ - i - 1)
                i = close_ + 1
            ElseIf key_ = "^" Then
                key_ = keys.Substring(i, 2)
                i += 2
            Else
                i += 1
            End If
            If key_.Length = 1 Then
                ' A letter comes out in the other case while Caps Lock is on.
                If My.Computer.Keyboard.CapsLock Then key_ = If(Char.IsUpper(key_, 0), key_.ToLower(), key_.ToUpper())
                Line = Line.Insert(Caret, key_)
                Caret += 1
            ElseIf key_.StartsWith("LEFT ") Then
                Caret = Math.Max(0, Caret - CInt(key_.Substring(5)))
            ElseIf key_ = "BACKSPACE" AndAlso Caret > 0 Then
                Caret -= 1
                Line = Line.Remove(Caret, 1)
            ElseIf key_ = "END" Then
                Caret = Line.Length
            ElseIf key_ = "ENTER" Then
                Submit(Line)
            ElseIf key_ = "^C" Then
                ' Ctrl+C drops the line; the prompt shows ^C.
                Submit("^C")
            End If
        Loop
    End Sub

    ' Mono's rich text box ends the command box's text with a line feed, which Windows' does not:
    ' it stays on the line as a character, so Form1's caret moves fit, and is not submitted.
    Private Shared Sub Submit(ByVal text_ As String)
        IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetTempPath(), "cmd-" & ProcessId), text_.Replace(vbLf, "") & vbLf)
        Line = ""
        Caret = 0
    End Sub

End Class
