' Preferences dialog. OK copies the autocomplete and auto-quote check boxes into global flags,
' sets globalBuildCommandString_ and calls Form1.ProcessLastCommandsListView before closing.
' Button1 closes without storing anything.
Option Compare Text

Public Class PreferencesWindow

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        If AutoCompleteCheckBox.Checked Then
            globalEnableAutocomplete_ = True
        Else
            globalEnableAutocomplete_ = False
        End If

        If AutoQuoteCheckBox.Checked Then
            globalEnableAutoQuotePadding_ = True
        Else
            globalEnableAutoQuotePadding_ = False
        End If

        ' Both flags are assigned before this call, so it runs with the new settings in place.
        globalBuildCommandString_ = True
        Form1.ProcessLastCommandsListView(False, False, False, False, False)

        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub ClearAutoCompleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAutoCompleteButton.Click
        Form1.globalAutocompleteStore_.Clear()
        ' Nothing in this class re-enables the button after the store is cleared.
        ClearAutoCompleteButton.Enabled = False
    End Sub
End Class
