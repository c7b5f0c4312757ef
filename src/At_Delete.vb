' Builds the sub-list for deleting schedules. It holds a computer name text box, an ID text box,
' check boxes for the delete and yes switches, and a help entry. It follows the same
' fill-then-trim pattern as the add list, with SyntaxIDs counting from 2 and every non-help entry
' in the first colour group.
Option Compare Text

Module At_Delete

    Public Function InitializeAtDeleteData() As Form1.MyListviewItemsStruct
        Dim atDelete As New Form1.MyListviewItemsStruct
        atDelete.Item = New Form1.MyListviewItemStruct(25) {}
        atDelete.ExtractDataOfSelectedItemOnly = False
        atDelete.CurrentlySelectedItem = -1
        atDelete.IsEndOfBranch = True

        Dim tmpListviewItem As New Form1.MyListviewItemStruct
        Dim itemIndex As Integer = -1
        ' Pre-incremented per entry, giving SyntaxIDs 2 to 6, with Help at 6.
        Dim syntaxID As Integer = 1

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "ComputerName"
        tmpListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atDelete.Item(itemIndex) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "ID"
        ' ID's ExclusiveList names the /YES switch, while the Yes entry below names ID by its
        ' NameText. ID sets no Switch of its own.
        tmpListviewItem.ExclusiveList = "-/YES-"
        tmpListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atDelete.Item(itemIndex) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "Delete"
        tmpListviewItem.Switch = "/DELETE"
        tmpListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atDelete.Item(itemIndex) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "Yes"
        tmpListviewItem.Switch = "/YES"
        tmpListviewItem.ExclusiveList = "-ID-"
        tmpListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atDelete.Item(itemIndex) = tmpListviewItem


        ' As in the add list, Help bypasses Form1.InitializeMylisviewItemStruct, so unset fields
        ' keep their New defaults.
        Dim helpItem As New Form1.MyListviewItemStruct

        itemIndex += 1 : syntaxID += 1
        helpItem.Index = itemIndex
        helpItem.NameText = "Help"
        helpItem.Switch = "/?"
        helpItem.ExecuteOnDBLClick = True
        helpItem.PermanentBgColor = globalHelpItemBackgroundColor_
        helpItem.IsHelpItem = True
        helpItem.SyntaxID = syntaxID
        atDelete.Item(itemIndex) = helpItem

        ' Five entries fill indices 0 to 4. The trim leaves five elements and Count 5.
        ReDim Preserve atDelete.Item(itemIndex)
        atDelete.Count = itemIndex + 1

        Return atDelete
    End Function

End Module
