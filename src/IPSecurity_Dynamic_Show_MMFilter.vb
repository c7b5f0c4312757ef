' Builds and returns a new nine-entry option list for the dynamic Show MMFilter command. Name is
' the only entry marked required, and its combo list offers a single preset, All. Type offers
' Generic or Specific, and four free-text fields take the source and destination addresses and
' masks. ResolveDNS, an output file and Help follow. Each entry is built in a local, given its
' slot number as Index and stored at that slot, and SyntaxID runs from 7 to 15 in slot order.
Option Compare Text
Module IPSecurity_Dynamic_Show_MMFilter
    Public Function InitializeNetshIPSecurityDynamicShowMMFilterData() As Form1.MyListviewItemsStruct
        Dim MainListViewItemsEvent As New Form1.MyListviewItemsStruct
        MainListViewItemsEvent.Count = 9
        ' Upper bound 8 gives slots 0 to 8, so Count is 9; adding an entry means raising both and
        ' keeping each Index equal to its slot.
        ReDim MainListViewItemsEvent.Item(8)
        MainListViewItemsEvent.ExtractDataOfSelectedItemOnly = False
        MainListViewItemsEvent.IsEndOfBranch = True
        MainListViewItemsEvent.CurrentlySelectedItem = -1
        MainListViewItemsEvent.ParentName = "Netsh IPSecurity Dynamic Show MMFilter"

        Dim aItem As New Form1.MyListviewItemStruct
        aItem.Index = 0
        aItem.NameText = "Name"
        aItem.Switch = "name="
        ' Name uses control type 5 rather than the type 4 given to Type and ResolveDNS, while
        ' still carrying a preset list.
        aItem.InputControlType = 5
        ' ReDim sizes this item's own combo list to one slot, index 0, and Count is set to 1 to
        ' match.
        ReDim aItem.ComboBoxItems.Item(0)
        aItem.ComboBoxItems.Count = 1
        aItem.ComboBoxItems.Item(0).NameText = "All"
        aItem.ComboBoxItems.Item(0).Switch = "all"
        aItem.QuoteIfSpace = True
        ' Name is the only entry in this list flagged as required.
        aItem.IsRequired = True
        aItem.ConcatenateTextValueToPrevText = True
        aItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        aItem.SyntaxID = 7
        MainListViewItemsEvent.Item(0) = aItem

        Dim bItem As New Form1.MyListviewItemStruct
        bItem.Index = 1
        bItem.NameText = "Type"
        bItem.Switch = "type="
        bItem.InputControlType = 4 'combobox - generic,specific
        bItem.QuoteIfSpace = True
        ' Two slots, 0 and 1, hold Generic and Specific, so Count is 2; each pairs a display name
        ' with a lower-case switch text.
        ReDim bItem.ComboBoxItems.Item(1)
        bItem.ComboBoxItems.Count = 2
        bItem.ComboBoxItems.Item(0).NameText = "Generic"
        bItem.ComboBoxItems.Item(0).Switch = "generic"
        bItem.ComboBoxItems.Item(1).NameText = "Specific"
        bItem.ComboBoxItems.Item(1).Switch = "specific"
        bItem.ConcatenateTextValueToPrevText = True
        bItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        bItem.SyntaxID = 8
        MainListViewItemsEvent.Item(1) = bItem

        Dim cItem As New Form1.MyListviewItemStruct
        cItem.Index = 2
        cItem.NameText = "SourceAddress"
        cItem.Switch = "srcaddr="
        ' The four address and mask fields are plain input type 1 with no browse dialog and no
        ' preset list.
        cItem.InputControlType = 1
        cItem.QuoteIfSpace = True
        cItem.ConcatenateTextValueToPrevText = True
        cItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        cItem.SyntaxID = 9
        MainListViewItemsEvent.Item(2) = cItem

        Dim dItem As New Form1.MyListviewItemStruct
        dItem.Index = 3
        dItem.NameText = "DestinationAddress"
        dItem.Switch = "dstaddr="
        dItem.InputControlType = 1
        dItem.QuoteIfSpace = True
        dItem.ConcatenateTextValueToPrevText = True
        dItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        dItem.SyntaxID = 10
        MainListViewItemsEvent.Item(3) = dItem

        Dim eItem As New Form1.MyListviewItemStruct
        eItem.Index = 4
        eItem.NameText = "SourceMask"
        eItem.Switch = "srcmask="
        eItem.InputControlType = 1
        eItem.QuoteIfSpace = True
        eItem.ConcatenateTextValueToPrevText = True
        eItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        eItem.SyntaxID = 11
        MainListViewItemsEvent.Item(4) = eItem

        Dim fItem As New Form1.MyListviewItemStruct
        fItem.Index = 5
        fItem.NameText = "DestinationMask"
        fItem.Switch = "dstmask="
        fItem.InputControlType = 1
        fItem.QuoteIfSpace = True
        fItem.ConcatenateTextValueToPrevText = True
        fItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        fItem.SyntaxID = 12
        MainListViewItemsEvent.Item(5) = fItem

        Dim gItem As New Form1.MyListviewItemStruct
        gItem.Index = 6
        gItem.NameText = "ResolveDNS"
        gItem.Switch = "resolvedns="
        gItem.InputControlType = 4
        gItem.QuoteIfSpace = True
        ' Takes its choices from the common yesNoCombo_ list.
        gItem.ComboBoxItems = yesNoCombo_
        gItem.ConcatenateTextValueToPrevText = True
        gItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        gItem.SyntaxID = 13
        MainListViewItemsEvent.Item(6) = gItem

        Dim hItem As New Form1.MyListviewItemStruct
        hItem.Index = 7
        hItem.NameText = "OutputToFile"
        hItem.Switch = "> "
        hItem.InputControlType = 1
        ' The save-file browse dialog is what sets this type 1 field apart from the four address
        ' fields above.
        hItem.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        hItem.QuoteIfSpace = True
        hItem.ConcatenateTextValueToPrevText = True
        hItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        hItem.SyntaxID = 14
        MainListViewItemsEvent.Item(7) = hItem

        Dim iItem As New Form1.MyListviewItemStruct
        iItem.Index = 8
        iItem.NameText = "Help"
        iItem.Switch = "/?"
        ' Help sets no input control type and no quoting or concatenation flags, only a
        ' double-click action and the help colour.
        iItem.ExecuteOnDBLClick = True
        iItem.PermanentBgColor = globalHelpItemBackgroundColor_
        iItem.IsHelpItem = True
        iItem.SyntaxID = 15
        MainListViewItemsEvent.Item(8) = iItem

        Return MainListViewItemsEvent

    End Function
End Module
