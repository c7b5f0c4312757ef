' Builds and returns the list-view entries for one command page. Slots 0 to 4 of a 21-slot array
' hold the five shared-switch entries and slots 5 to 9 hold the target-selection entries (DC name,
' site, all GCs, a six-choice FSMO role combo and an FSMO DN/RDN text entry). Slots 10 to 12 hold
' a required NamingContext entry plus the /first: and /subs: entries, after which the array is
' trimmed to 13 slots. ItemCounter drives each slot and Index, and SyntaxIDLvCounter gives the
' eight locally built entries SyntaxID 3 to 10. Each local entry is reset with
' Form1.InitializeMylisviewItemStruct before being filled and stored.
Option Compare Text
Option Strict On
Option Explicit On

Module RepAdmin_NotifyOpt


    '*****************************************************
    '* PURPOSE: This function creates ListviewItemsStruct
    '*          and returns it to the calling code.
    '*****************************************************
    Function InitializeRepAdminNotifyOptData() As Form1.MyListviewItemsStruct

        ' Single scratch entry reused for all eight local items; without the reset before each
        ' one, the previous item's fields would stay set.
        Dim A_ListviewItem As Form1.MyListviewItemStruct
        Dim A_ListviewItems As Form1.MyListviewItemsStruct
        ' Last stored slot, starting at -1; its final value 12 becomes the upper bound when the
        ' array is trimmed.
        Dim ItemCounter As Int32
        ' Advances only for entries built in this function, giving DCName 3 through /subs: 10.
        Dim SyntaxIDLvCounter As Int32

        '*****************************************************
        'Initialize variables
        '*****************************************************
        A_ListviewItems = Nothing
        ' 21 slots (upper bound 20) hold the 13 entries with room to spare; a twenty-second store
        ' would throw IndexOutOfRangeException.
        A_ListviewItems.Item = New Form1.MyListviewItemStruct(20) {}
        A_ListviewItems.ExtractDataOfSelectedItemOnly = False
        ' -1 signals no selection; any stored entry sits at 0 or above.
        A_ListviewItems.CurrentlySelectedItem = -1
        A_ListviewItems.IsEndOfBranch = True
        A_ListviewItem = Nothing

        '*****************************************************
        'Initialize Counters
        '*****************************************************
        ItemCounter = -1
        ' Pre-incremented before each local entry, so numbering starts at 3.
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
        ' The shared entries occupy slots 0 to 4 in this order; the slot numbers in the comments
        ' below depend on that.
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
        'ITEM GROUP # 6: NAMING CONTEXT
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()

        'Insert ListviewItem dcName at index 5
        '*****************************************************
        '*****************************************************
        ItemCounter += 1

        SyntaxIDLvCounter += 1
        ' Index mirrors the storage slot because both are read from ItemCounter, 5 at this point.
        A_ListviewItem.Index = ItemCounter                      'To specify the index in the array where this listviewitem will be saved
        A_ListviewItem.NameText = "DCName"
        ' Tokens between dashes name the other target entries by Switch (site:, gc:) or, where
        ' none is set, by NameText (FSMOType, FSMO_DN/RDN).
        A_ListviewItem.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
        A_ListviewItem.InputControlType = 1
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_1_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem      'To save the new LV back into the LVs array

        '*****************************************************
        'Insert ListviewItem site at index 6
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()

        ' Slot 6, SyntaxID 4, starting from the fresh entry above so DCName's ExclusiveList is not
        ' kept.
        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "SiteName"
        A_ListviewItem.Switch = "site:"
        ' Same four-token pattern as DCName, with DCName replacing site:.
        A_ListviewItem.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
        A_ListviewItem.ConcatenateTextValueToPrevText = True
        A_ListviewItem.InputControlType = 1
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_1_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        '*****************************************************
        'Insert ListviewItem allgcs at index 7
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()

        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "AllGCsInEnterprise"
        A_ListviewItem.Switch = "gc:"
        A_ListviewItem.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
        ' Slot 7, SyntaxID 5; a different InputControlType from the two text-style target entries
        ' and no concatenation flag.
        A_ListviewItem.InputControlType = 2
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_1_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        '*****************************************************
        'Insert ListviewItem fsmotype at index 8
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()

        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "FSMOType"
        ' Only the three target entries are listed; FSMO_DN/RDN's list likewise omits FSMOType.
        A_ListviewItem.ExclusiveList = "-DCName-site:-gc:-"
        ' Upper bound 5 makes six combo slots and Count 6 matches them; the two must stay in step.
        ReDim A_ListviewItem.ComboBoxItems.Item(5)
        A_ListviewItem.ComboBoxItems.Count = 6

        A_ListviewItem.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
        A_ListviewItem.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"

        A_ListviewItem.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
        A_ListviewItem.ComboBoxItems.Item(1).Switch = "fsmo_im:"

        A_ListviewItem.ComboBoxItems.Item(2).NameText = "ISTG"
        A_ListviewItem.ComboBoxItems.Item(2).Switch = "fsmo_istg:"

        A_ListviewItem.ComboBoxItems.Item(3).NameText = "RID Master"
        A_ListviewItem.ComboBoxItems.Item(3).Switch = "fsmo_rid:"

        A_ListviewItem.ComboBoxItems.Item(4).NameText = "PDC Emulator"
        A_ListviewItem.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"

        A_ListviewItem.ComboBoxItems.Item(5).NameText = "Schema Master"
        A_ListviewItem.ComboBoxItems.Item(5).Switch = "fsmo_schema:"

        ' Set only on this combo entry; slot 8, SyntaxID 6.
        A_ListviewItem.ForceTextValueAsSwitch = True
        A_ListviewItem.InputControlType = 5
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_1_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        '*****************************************************
        'Insert ListviewItem FSMO_DN/RDN at index 9
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()

        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "FSMO_DN/RDN"
        A_ListviewItem.ExclusiveList = "-DCName-site:-gc:-"
        ' Slot 9, SyntaxID 7; flagged like SiteName to join the preceding text.
        A_ListviewItem.ConcatenateTextValueToPrevText = True
        A_ListviewItem.InputControlType = 1
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_1_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem
        '*****************************************************
        '*****************************************************
        'ITEM GROUP #5: NOTIFY OPTIONS
        '*****************************************************
        '*****************************************************
        '*****************************************************
        'Insert ListviewItem NAMING CONTEXT at index 10
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()
        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "NamingContext"
        ' The only entry marked required in this function; it has no Switch, takes slot 10 and
        ' SyntaxID 8, and is drawn with the group-4 colour.
        A_ListviewItem.IsRequired = True        'The naming context is required
        A_ListviewItem.InputControlType = 1
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_4_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        '*****************************************************
        'Insert ListviewItem FIRST at index 11
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()
        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "FirstPartnerNotification"
        ' Slot 11, SyntaxID 9; like the /subs: entry below it has a Switch ending in a colon and
        ' sets ConcatenateTextValueToPrevText.
        A_ListviewItem.Switch = "/first:"
        A_ListviewItem.ConcatenateTextValueToPrevText = True
        A_ListviewItem.InputControlType = 1
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_4_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        '*****************************************************
        'Insert ListviewItem SUBS at index 12
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()
        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "SubsequentPartnerNotification"
        ' Slot 12, SyntaxID 10, the last entry stored.
        A_ListviewItem.Switch = "/subs:"
        A_ListviewItem.ConcatenateTextValueToPrevText = True
        A_ListviewItem.InputControlType = 1
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_4_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        ' Trims the array to upper bound 12 while keeping all 13 entries, so Count = 12 + 1 = 13
        ' equals the array length.
        ReDim Preserve A_ListviewItems.Item(ItemCounter)
        A_ListviewItems.Count = ItemCounter + 1

        Return A_ListviewItems
    End Function

End Module
