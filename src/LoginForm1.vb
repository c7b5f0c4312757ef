' Collects a user name and password and copies them into Form1's shared fields, then calls
' Form1.RunPrompt with a flag raised only for the duration of that call. The Enter-key flag is set
' whenever this window activates and cleared on Cancel.
Option Compare Text

Public Class LoginForm1

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        If UsernameTextBox.TextLength > 0 Then
            Form1.globalPromptWindowUser_ = UsernameTextBox.Text
        Else
            MsgBox("Please provide a user name")
            Exit Sub
        End If
        If PasswordTextBox.TextLength > 0 Then
            ' Cleared first so that characters of an earlier password are not kept ahead of the
            ' new ones; typing abc appends a, b and c for i = 0 to 2.
            Form1.globalPromptWindowPassword_.Clear()
            Dim i As Integer
            For i = 0 To PasswordTextBox.TextLength - 1
                Form1.globalPromptWindowPassword_.AppendChar(PasswordTextBox.Text(i))
            Next
        Else
            MsgBox("Please provide a password")
            Exit Sub
        End If
        Me.Close()
        UsernameTextBox.Text = ""
        PasswordTextBox.Text = ""
        Form1.globalCallFromLoginForm_ = True
        Form1.RunPrompt()
        Form1.globalCallFromLoginForm_ = False
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Form1.globalLoginFormEnterKeyDown_ = False
        Me.Close()
    End Sub

    Private Sub LoginForm1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'em chenge active window as login window to get the enter key to be working. will go to form 1 when executed
        Form1.globalLoginFormEnterKeyDown_ = True

    End Sub

End Class
