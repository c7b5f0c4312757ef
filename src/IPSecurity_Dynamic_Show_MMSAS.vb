' Builds and returns a new seven-entry option list for the dynamic Show MMSAS command: an All
' keyword, source and destination address fields, a List or Table format choice, ResolveDNS, an
' output file and Help. Unlike the MMFilter and MMPolicy lists, it has no Name entry and none is
' marked required. Each entry is built in a local and stored at the slot equal to its Index.
Option Compare Text
Module IPSecurity_Dynamic_Show_MMSAS
    Public Function InitializeNetshIPSecurityDynamicShowMMSASData() As Form1.MyListviewItemsStruct
        Dim MainListViewItemsEvent As New Form1.MyListviewItemsStruct
        MainListViewItemsEvent.Count = 7
        ' Upper bound 6 gives slots 0 to 6, so Count is 7.
        ReDim MainListViewItemsEvent.Item(6)
        MainListViewItemsEvent.ExtractDataOfSelectedItemOnly = False
        MainListViewItemsEvent.IsEndOfBranch = True
        MainListViewItemsEvent.CurrentlySelectedItem = -1
        MainListViewItemsEvent.ParentName = "Netsh IPSecurity Dynamic Show MMSAS"

        Dim aItem As New Form1.MyListviewItemStruct
        aItem.Index = 0
        aItem.NameText = "All"
        aItem.Switch = "all"
        ' All is a bare keyword of type 2, so it sets no quoting or concatenation flag and has no
        ' combo list.
        aItem.InputControlType = 2 'keyword
        aItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        aItem.SyntaxID = 7
        MainListViewItemsEvent.Item(0) = aItem

        Dim bItem As New Form1.MyListviewItemStruct
        bItem.Index = 1
        bItem.NameText = "SourceAddress"
        bItem.Switch = "srcaddr="
        bItem.InputControlType = 1
        bItem.QuoteIfSpace = True
        bItem.ConcatenateTextValueToPrevText = True
        bItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SourceAddress, DestinationAddress, ResolveDNS, OutputToFile and Help carry the same
        ' SyntaxID here as in the MMFilter list, so the values rise with the slot but skip 8 and
        ' 12.
        bItem.SyntaxID = 9
        MainListViewItemsEvent.Item(1) = bItem

        Dim cItem As New Form1.MyListviewItemStruct
        cItem.Index = 2
        cItem.NameText = "DestinationAddress"
        cItem.Switch = "dstaddr="
        cItem.InputControlType = 1
        cItem.QuoteIfSpace = True
        cItem.ConcatenateTextValueToPrevText = True
        cItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        cItem.SyntaxID = 10
        MainListViewItemsEvent.Item(2) = cItem

        Dim dItem As New Form1.MyListviewItemStruct
        dItem.Index = 3
        dItem.NameText = "Format"
        dItem.Switch = "format="
        dItem.InputControlType = 4 'combobox - List,Table
        dItem.QuoteIfSpace = True
        ' Two combo slots hold List and Table, so Count is 2; this list is built inline, while
        ' ResolveDNS below takes the common yesNoCombo_.
        ReDim dItem.ComboBoxItems.Item(1)
        dItem.ComboBoxItems.Count = 2
        dItem.ComboBoxItems.Item(0).NameText = "List"
        dItem.ComboBoxItems.Item(0).Switch = "list"
        dItem.ComboBoxItems.Item(1).NameText = "Table"
        dItem.ComboBoxItems.Item(1).Switch = "table"
        dItem.ConcatenateTextValueToPrevText = True
        dItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        dItem.SyntaxID = 11
        MainListViewItemsEvent.Item(3) = dItem

        Dim eItem As New Form1.MyListviewItemStruct
        eItem.Index = 4
        eItem.NameText = "ResolveDNS"
        eItem.Switch = "resolvedns="
        eItem.InputControlType = 4
        eItem.QuoteIfSpace = True
        eItem.ComboBoxItems = yesNoCombo_
        eItem.ConcatenateTextValueToPrevText = True
        eItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        eItem.SyntaxID = 13
        MainListViewItemsEvent.Item(4) = eItem

        Dim fItem As New Form1.MyListviewItemStruct
        fItem.Index = 5
        fItem.NameText = "OutputToFile"
        fItem.Switch = "> "
        fItem.InputControlType = 1
        ' The save-file dialog sets this type 1 field apart from the two address fields.
        fItem.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        fItem.QuoteIfSpace = True
        fItem.ConcatenateTextValueToPrevText = True
        fItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        fItem.SyntaxID = 14
        MainListViewItemsEvent.Item(5) = fItem

        Dim gItem As New Form1.MyListviewItemStruct
        gItem.Index = 6
        gItem.NameText = "Help"
        gItem.Switch = "/?"
        ' Help again sets only a double-click action, the help flag and its own background colour.
        gItem.ExecuteOnDBLClick = True
        gItem.PermanentBgColor = globalHelpItemBackgroundColor_
        gItem.IsHelpItem = True
        gItem.SyntaxID = 15
        MainListViewItemsEvent.Item(6) = gItem

        Return MainListViewItemsEvent

    End Function
End Module
