' Builds and returns a short list-view entry collection. The five shared-switch entries fill slots
' 0 to 4 of a 21-slot array, then two required site entries are added, From-Site-RDN and
' To-Site-RDN(s), and the array is trimmed to 7 slots. ItemCounter sets each slot and Index, and
' SyntaxIDLvCounter gives the two local entries SyntaxID 3 and 4. Neither local entry sets a
' Switch or an ExclusiveList.
Option Compare Text
Option Strict On
Option Explicit On

Module RepAdmin_QuerySites


    '*****************************************************
    '* PURPOSE: This function creates ListviewItemsStruct
    '*          and returns it to the calling code.
    '*****************************************************
    Function InitializeRepAdminQuerySitesData() As Form1.MyListviewItemsStruct

        ' Scratch entry reset before each of the two local items, so the second does not inherit
        ' QuoteIfSpace from the first.
        Dim A_ListviewItem As Form1.MyListviewItemStruct
        Dim A_ListviewItems As Form1.MyListviewItemsStruct
        ' Slot of the last stored entry, starting at -1; it ends at 6.
        Dim ItemCounter As Int32
        Dim SyntaxIDLvCounter As Int32

        '*****************************************************
        'Initialize variables
        '*****************************************************
        A_ListviewItems = Nothing
        ' 21 slots (upper bound 20) for 7 entries; the unused tail is removed at the end.
        A_ListviewItems.Item = New Form1.MyListviewItemStruct(20) {}
        A_ListviewItems.ExtractDataOfSelectedItemOnly = False
        ' -1 means nothing is selected.
        A_ListviewItems.CurrentlySelectedItem = -1
        A_ListviewItems.IsEndOfBranch = True
        A_ListviewItem = Nothing

        '*****************************************************
        'Initialize Counters
        '*****************************************************
        ItemCounter = -1
        ' Pre-incremented, so From-Site-RDN gets 3 and To-Site-RDN(s) gets 4.
        SyntaxIDLvCounter = 2
        'ItemCounter keep track of the latest ListviewIndex
        'SyntaxIDLvCounter keep track of the latest SyntaxIDLv

        '*****************************************************
        'ITEM GROUP # 1         
        '*****************************************************

        'Insert Group 1 at index 0
        '*****************************************************
        '*****************************************************
        ItemCounter += 1
        ' Slots 0 to 4 take the shared entries in this fixed order, which puts the site entries at
        ' 5 and 6.
        A_ListviewItems.Item(ItemCounter) = InitializeRepAdminUserSharedSwitchData()

        'Insert Group 1 at index 1
        '*****************************************************
        '*****************************************************
        ItemCounter += 1
        A_ListviewItems.Item(ItemCounter) = InitializeRepAdminPasswordSharedSwitchData()

        'Insert Group 1 at index 2
        '*****************************************************
        '*****************************************************
        ItemCounter += 1
        A_ListviewItems.Item(ItemCounter) = InitializeRepAdminRPCSharedSwitchData()

        'Insert Group 1 at index 3
        '*****************************************************
        '*****************************************************
        ItemCounter += 1
        A_ListviewItems.Item(ItemCounter) = InitializeRepAdminLDAPSharedSwitchData()

        'Insert Group 1 at index 4
        '*****************************************************
        '*****************************************************
        ItemCounter += 1
        A_ListviewItems.Item(ItemCounter) = InitializeRepAdminCSVSharedSwitchData()

        '*****************************************************
        '*****************************************************
        'ITEM GROUP # 2: NAMING CONTEXT
        '*****************************************************
        '*****************************************************

        '*****************************************************
        'Insert ListviewItem from-site at index 5
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()

        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "From-Site-RDN"
        ' Set only on this entry; To-Site-RDN(s) below does not set it.
        A_ListviewItem.QuoteIfSpace = True
        ' Both site entries are marked required, and both use the group-4 colour.
        A_ListviewItem.IsRequired = True
        A_ListviewItem.InputControlType = 1
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_4_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        '*****************************************************
        'Insert ListviewItem To-Site-RDN at index 6
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()

        ' Slot 6, SyntaxID 4, the last entry stored.
        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "To-Site-RDN(s)"
        A_ListviewItem.IsRequired = True
        A_ListviewItem.InputControlType = 1
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_4_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        ' Shrinks the array to upper bound 6 while keeping the 7 stored entries, so Count = 7
        ' equals the array length.
        ReDim Preserve A_ListviewItems.Item(ItemCounter)
        A_ListviewItems.Count = ItemCounter + 1

        Return A_ListviewItems
    End Function

End Module
