' Builds and returns the list-view entries for one command page. Slots 0 to 4 of a 21-slot array
' take the five shared-switch entries, and slots 5 to 9 take five target-selection entries: DC
' name, site, all GCs, a six-choice FSMO role combo and an FSMO DN/RDN text entry. No option
' entries follow, and the array is trimmed to 10 slots. ItemCounter sets each slot and Index, and
' SyntaxIDLvCounter gives the local entries SyntaxID 3 to 7.
Option Compare Text
Option Strict On
Option Explicit On

Module RepAdmin_Queue

    '*****************************************************
    '* PURPOSE: This function creates ListviewItemsStruct
    '*          and returns it to the calling code.
    '*****************************************************
    Function InitializeRepAdminQueueData() As Form1.MyListviewItemsStruct

        ' Scratch entry reused for all five local items and reset before each, so one item's
        ' fields do not carry into the next.
        Dim A_ListviewItem As Form1.MyListviewItemStruct
        Dim A_ListviewItems As Form1.MyListviewItemsStruct
        ' Last stored slot, starting at -1 and ending at 9.
        Dim ItemCounter As Int32
        ' Numbers only the locally built entries; the shared entries do not advance it.
        Dim SyntaxIDLvCounter As Int32

        '*****************************************************
        'Initialize variables
        '*****************************************************
        A_ListviewItems = Nothing
        ' Upper bound 20 gives 21 slots for 10 entries; storing past slot 20 would raise
        ' IndexOutOfRangeException.
        A_ListviewItems.Item = New Form1.MyListviewItemStruct(20) {}
        A_ListviewItems.ExtractDataOfSelectedItemOnly = False
        ' -1 means no entry is selected.
        A_ListviewItems.CurrentlySelectedItem = -1
        A_ListviewItems.IsEndOfBranch = True
        A_ListviewItem = Nothing


        '*****************************************************
        'Initialize Counters
        '*****************************************************
        ItemCounter = -1
        ' Pre-incremented, so DCName gets 3 and FSMO_DN/RDN gets 7.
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
        ' The shared entries must come first, in this order, for the later slot numbers to hold.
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
        A_ListviewItem = Form1.InitializeMylisviewItemStruct()

        'Insert ListviewItem dcName at index 5
        '*****************************************************
        '*****************************************************
        ItemCounter += 1

        SyntaxIDLvCounter += 1
        ' Index and the storage slot both come from ItemCounter, 5 here, so they stay equal.
        A_ListviewItem.Index = ItemCounter                      'To specify the index in the array where this listviewitem will be saved
        A_ListviewItem.NameText = "DCName"
        ' Dash-delimited names of the other target entries: by Switch where one is set (site:,
        ' gc:), otherwise by NameText.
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

        ' Slot 6, SyntaxID 4; the reset above clears DCName's values first.
        ItemCounter += 1
        SyntaxIDLvCounter += 1
        A_ListviewItem.Index = ItemCounter
        A_ListviewItem.NameText = "SiteName"
        A_ListviewItem.Switch = "site:"
        ' Each of the three target entries lists the other two plus both FSMO entries, so a
        ' renamed token must be changed in every list that mentions it.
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
        ' Slot 7, SyntaxID 5; a different InputControlType from the text-style entries around it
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
        ' Lists only the three target entries; FSMO_DN/RDN is not named, matching its own list
        ' that omits FSMOType.
        A_ListviewItem.ExclusiveList = "-DCName-site:-gc:-"
        ' Six combo slots from upper bound 5, matched by Count 6; the two numbers must change
        ' together.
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

        ' Only this combo entry sets the flag; slot 8, SyntaxID 6.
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
        ' Slot 9, SyntaxID 7, the last entry stored; flagged like SiteName to join the preceding
        ' text.
        A_ListviewItem.ConcatenateTextValueToPrevText = True
        A_ListviewItem.InputControlType = 1
        A_ListviewItem.PermanentBgColor = Structures.globalItemGroup_1_BackgroundColoR_
        A_ListviewItem.SyntaxID = SyntaxIDLvCounter
        A_ListviewItems.Item(ItemCounter) = A_ListviewItem

        ' Trims the array to upper bound 9 while keeping the 10 stored entries, so Count = 10
        ' equals the array length.
        ReDim Preserve A_ListviewItems.Item(ItemCounter)
        A_ListviewItems.Count = ItemCounter + 1

        Return A_ListviewItems
    End Function

End Module
