' Builds and returns the list-view entries for one command page. A 21-slot array gets five entries
' from the shared-switch initializers in slots 0 to 4. Then come five target-selection entries (DC
' name, site, all GCs, a six-choice FSMO role combo and an FSMO DN/RDN text entry) and a single
' /async option, after which the array is trimmed to the 11 slots used. ItemCounter fixes each
' entry's slot and Index, and SyntaxIDLvCounter hands SyntaxID values 3 to 8 to the entries built
' here. Each local entry starts from Form1.InitializeMylisviewItemStruct, is filled in, then
' stored in its slot.
Option Compare Text
Option Strict On
Option Explicit On

Module RepAdmin_KCC

    '*****************************************************
    '* PURPOSE: This function creates ListviewItemsStruct
    '*          and returns it to the calling code.
    '*****************************************************
    Function InitializeRepAdminKCCData() As Form1.MyListviewItemsStruct

        ' Reused scratch entry: every locally built item is filled here and then stored into the
        ' array, so it has to be re-initialized before each new item or the previous item's fields
        ' would remain.
        Dim A_ListviewItem As Form1.MyListviewItemStruct
        Dim A_ListviewItems As Form1.MyListviewItemsStruct
        ' Starts at -1 and is incremented before each store, so it always holds the slot of the
        ' last stored entry and, at the end, the final upper bound.
        Dim ItemCounter As Int32
        ' Only entries built in this function draw a number from it; the five shared entries in
        ' slots 0 to 4 leave it unchanged.
        Dim SyntaxIDLvCounter As Int32

        '*****************************************************
        'Initialize variables
        '*****************************************************
        A_ListviewItems = Nothing
        ' Upper bound 20 gives 21 slots, enough for the 11 entries here; a twenty-second store
        ' would throw IndexOutOfRangeException.
        A_ListviewItems.Item = New Form1.MyListviewItemStruct(20) {}
        A_ListviewItems.ExtractDataOfSelectedItemOnly = False
        ' -1 means no entry is selected yet; 0 would point at the first shared entry.
        A_ListviewItems.CurrentlySelectedItem = -1
        A_ListviewItems.IsEndOfBranch = True
        A_ListviewItem = Nothing


        '*****************************************************
        'Initialize Counters
        '*****************************************************
        ItemCounter = -1
        ' Incremented before use, so DCName, the first entry built here, gets SyntaxID 3 and
        ' /async ends with 8.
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
        ' Slots 0 to 4 hold the shared-switch entries in a fixed order; the slot numbers quoted in
        ' the comments below assume all five are stored first.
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
        ' Index must equal the slot used in the store below; both come from ItemCounter, which is
        ' 5 at this point.
        A_ListviewItem.Index = ItemCounter                      'To specify the index in the array where this listviewitem will be saved
        A_ListviewItem.NameText = "DCName"
        ' Dash-delimited tokens naming the other target entries: entries that have a Switch are
        ' named by it (site:, gc:), those without by NameText (FSMOType, FSMO_DN/RDN). Renaming a
        ' switch or NameText would leave these tokens unmatched.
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

        ' The fresh entry above keeps DCName's ExclusiveList and other fields from carrying over;
        ' here ItemCounter becomes 6 and SyntaxID 4.
        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "SiteName"
        A_ListviewItem.Switch = "site:"
        ' Same four-token pattern as DCName, with DCName in place of site:, so each of the three
        ' target entries lists the other two plus both FSMO entries.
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
        ' Unlike DCName and SiteName this entry uses InputControlType 2 and sets no
        ' ConcatenateTextValueToPrevText; it lands in slot 7 with SyntaxID 5.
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
        ' Lists only the three target entries and leaves out FSMO_DN/RDN, whose own list leaves
        ' out FSMOType, so the two FSMO entries are not listed against each other.
        A_ListviewItem.ExclusiveList = "-DCName-site:-gc:-"
        ' Upper bound 5 gives six combo slots, 0 to 5; Count is set to 6 to match, and adding a
        ' role means raising both numbers.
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

        ' Set only on this combo entry, which is stored in slot 8 with SyntaxID 6.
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
        ' Like SiteName, this text entry is flagged to join the preceding text; it takes slot 9
        ' and SyntaxID 7.
        A_ListviewItem.ConcatenateTextValueToPrevText = True
        A_ListviewItem.InputControlType = 1
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_1_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        '*****************************************************
        '*****************************************************
        'ITEM GROUP #4: OPTIONS
        '*****************************************************
        '*****************************************************
        '*****************************************************
        'Insert ListviewItem Async at index 10
        '*****************************************************
        '*****************************************************
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()
        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "Asynchronous"
        ' The only entry outside the target group, drawn with the group-4 colour; slot 10,
        ' SyntaxID 8.
        A_ListviewItem.Switch = "/async"
        A_ListviewItem.InputControlType = 2
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_4_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        ' Trims the 21-slot array to upper bound 10 while keeping the 11 stored entries, and Count
        ' becomes 10 + 1 = 11 so it matches the array length.
        ReDim Preserve A_ListviewItems.Item(ItemCounter)
        A_ListviewItems.Count = ItemCounter + 1

        Return A_ListviewItems
    End Function

End Module
