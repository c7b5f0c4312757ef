' Builds the sub-list for showing schedules, which holds one ID text box and a help entry. It is
' marked as an end of branch and reads data from all entries rather than only the selected one.
Option Compare Text

Module At_Show

    Public Function InitializeAtShowData() As Form1.MyListviewItemsStruct
        Dim atShow As New Form1.MyListviewItemsStruct
        atShow.Item = New Form1.MyListviewItemStruct(25) {}
        atShow.ExtractDataOfSelectedItemOnly = False
        atShow.CurrentlySelectedItem = -1
        atShow.IsEndOfBranch = True

        Dim tmpListviewItem As New Form1.MyListviewItemStruct
        Dim itemIndex As Integer = -1
        Dim syntaxID As Integer = 1

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        ' Pre-incremented from 1, so the ID entry gets SyntaxID 2 and Help gets 3.
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "ID"
        tmpListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atShow.Item(itemIndex) = tmpListviewItem

        Dim helpItem As New Form1.MyListviewItemStruct

        itemIndex += 1 : syntaxID += 1
        helpItem.Index = itemIndex
        helpItem.NameText = "Help"
        helpItem.Switch = "/?"
        helpItem.ExecuteOnDBLClick = True
        helpItem.PermanentBgColor = globalHelpItemBackgroundColor_
        helpItem.IsHelpItem = True
        helpItem.SyntaxID = syntaxID
        atShow.Item(itemIndex) = helpItem

        ' itemIndex ends at 1, so the array shrinks from 26 slots to two and Count is 2.
        ReDim Preserve atShow.Item(itemIndex)
        atShow.Count = itemIndex + 1

        Return atShow
    End Function

End Module
