' Builds the sub-list of inputs for adding a schedule. It holds text boxes for computer name, time
' and command, a check box for the interactive switch, two day options that exclude each other,
' and a trailing help entry. Each entry gets its own SyntaxID, counted up from 2, and a background
' colour that marks one of three groups. The list is flagged as an end of branch and collects data
' from all entries, not only the selected one.
Option Compare Text

Module At_Add

    Public Function InitializeAtAddData() As Form1.MyListviewItemsStruct
        Dim atAdd As New Form1.MyListviewItemsStruct
        atAdd.Item = New Form1.MyListviewItemStruct(25) {}
        atAdd.ExtractDataOfSelectedItemOnly = False
        atAdd.CurrentlySelectedItem = -1
        atAdd.IsEndOfBranch = True

        Dim tmpListviewItem As New Form1.MyListviewItemStruct
        Dim itemIndex As Integer = -1
        ' Incremented before each entry, so the seven entries receive SyntaxIDs 2 through 8, with
        ' Help last at 8.
        Dim syntaxID As Integer = 1

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "ComputerName"
        tmpListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atAdd.Item(itemIndex) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "Time(hh:mm)"
        tmpListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atAdd.Item(itemIndex) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "Interactive"
        tmpListviewItem.Switch = "/INTERACTIVE"
        tmpListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atAdd.Item(itemIndex) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "RunEveryDay(s)"
        ' ExclusiveList names the other day option's switch between dashes. The /next: entry below
        ' names /every: the same way, so the two entries refer to each other.
        tmpListviewItem.Switch = "/every:"
        tmpListviewItem.ExclusiveList = "-/next:-"
        ' Both day entries set ConcatenateTextValueToPrevText and share the second group colour,
        ' unlike the entries before them.
        tmpListviewItem.ConcatenateTextValueToPrevText = True
        tmpListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atAdd.Item(itemIndex) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "RunOnTheNextOccurrenceOfDay(s)"
        tmpListviewItem.Switch = "/next:"
        tmpListviewItem.ExclusiveList = "-/every:-"
        tmpListviewItem.ConcatenateTextValueToPrevText = True
        tmpListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atAdd.Item(itemIndex) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1 : syntaxID += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "Command"
        ' QuoteIfSpace is set only on this entry, the one paired with an open-file browse dialog,
        ' where a picked path can contain spaces.
        tmpListviewItem.QuoteIfSpace = True
        tmpListviewItem.BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
        tmpListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tmpListviewItem.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        tmpListviewItem.SyntaxID = syntaxID
        atAdd.Item(itemIndex) = tmpListviewItem

        ' The help entry is created with New rather than through
        ' Form1.InitializeMylisviewItemStruct. Any field not set below keeps its New default
        ' instead of what that initializer supplies.
        Dim helpItem As New Form1.MyListviewItemStruct

        itemIndex += 1 : syntaxID += 1
        helpItem.Index = itemIndex
        helpItem.NameText = "Help"
        helpItem.Switch = "/?"
        helpItem.ExecuteOnDBLClick = True
        helpItem.PermanentBgColor = globalHelpItemBackgroundColor_
        helpItem.IsHelpItem = True
        helpItem.SyntaxID = syntaxID
        atAdd.Item(itemIndex) = helpItem

        ' itemIndex ends at 6, so the 26-slot array is trimmed to seven elements and Count is 7.
        ReDim Preserve atAdd.Item(itemIndex)
        atAdd.Count = itemIndex + 1

        Return atAdd
    End Function

End Module
