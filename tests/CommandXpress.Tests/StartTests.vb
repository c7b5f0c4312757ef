Imports CommandXpress

Public Class StartTests

    <Fact>
    Public Sub MainWindowStartsWithEveryCategoryAndThePrompt()
        ' At start the status bar shows the user and the saved count. Each of three category menus
        ' must then fill the first list, and the menu's text names the one that fails.
        Dim form_ As Form1 = StartForm1()
        Assert.Equal(My.User.Name, form_.CurrentUserStatusBox.Text)
        Assert.Equal(Global.CommandXpress.My.MySettings.Default.TotalExecutions.ToString(), form_.TotalExecutionsStatus.Text)
        For Each menu_ As MenuItem In New MenuItem() {form_.DSMenu, form_.MenuItem9, form_.MenuItem7}
            menu_.PerformClick()
            Assert.True(form_.CommandsListView1.Items.Count > 0, menu_.Text)
        Next
    End Sub

End Class
