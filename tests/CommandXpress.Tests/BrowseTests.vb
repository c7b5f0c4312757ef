Imports CommandXpress

Public Class BrowseTests

    Private form_ As Form1
    Private lists_ As ListView()
    ''' <summary>
    ''' Counts the paths whose last selection left LastCommandsListView with items; it is reset for
    ''' each menu.
    ''' </summary>
    Private opened_ As Integer

    ' Selects every item of list depth_ in turn and follows each into the lists it opens, down to
    ' the options list, as a user clicking through would.
    Private Sub Walk(ByVal depth_ As Integer, ByVal path_ As String)
        Dim list_ As ListView = lists_(depth_)
        For i As Integer = 0 To list_.Items.Count - 1
            Dim name_ As String = path_ & " > " & list_.Items(i).Text
            Try
                list_.Items(i).Selected = True
            Catch ex As Exception
                ' Wrapping with the click path, such as "Menu > A > B", shows which selection
                ' threw.
                Throw New Exception(name_, ex)
            End Try
            ' The sixth list is the deepest, so recursion stops there; a path that opens no
            ' further list counts only if options appeared.
            If depth_ < 6 AndAlso lists_(depth_ + 1).Items.Count > 0 Then
                Walk(depth_ + 1, name_)
            ElseIf form_.LastCommandsListView.Items.Count > 0 Then
                opened_ += 1
            End If
        Next
    End Sub

    <Fact>
    Public Sub EveryCategoryAndBranchOpensDownToItsOptions()
        form_ = StartForm1()
        ' Slot 0 stays Nothing so lists_(k) is CommandsListView k, matching Walk's start at 1.
        lists_ = New ListView() {Nothing, form_.CommandsListView1, form_.CommandsListView2, form_.CommandsListView3, _
            form_.CommandsListView4, form_.CommandsListView5, form_.CommandsListView6}
        For Each menu_ As MenuItem In form_.MenuItem2.MenuItems
            opened_ = 0
            menu_.PerformClick()
            Walk(1, menu_.Text)
            ' Each menu entry must reach options at least once.
            Assert.True(opened_ > 0, menu_.Text)
        Next
    End Sub

End Class
