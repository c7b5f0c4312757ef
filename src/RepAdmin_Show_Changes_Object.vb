' Builds the flat list of inputs for one syntax of the show-changes command: five shared switch
' entries first, then fourteen entries defined here, appended in order with currentIndex as both
' array position and each local item's Index. Each local entry starts from a fresh
' Form1.InitializeMylisviewItemStruct, gets its fields, and is stored back. SyntaxID climbs by one
' per local entry, from 4 to 17. The list is marked as a branch end with
' ExtractDataOfSelectedItemOnly False, and the array is trimmed to 19 elements before Count is
' set.
Option Explicit On

Module RepAdmin_Show_Changes_Object
    Public Function InitializeRepAdminShowChangesObjectData() As Form1.MyListviewItemsStruct
        InitializeRepAdminShowChangesObjectData = New Form1.MyListviewItemsStruct
        ' The 26 slots (0 to 25) leave room for the 19 entries filled below; storing more than 26
        ' before the final ReDim would throw IndexOutOfRangeException.
        InitializeRepAdminShowChangesObjectData.Item = New Form1.MyListviewItemStruct(25) {}
        InitializeRepAdminShowChangesObjectData.ExtractDataOfSelectedItemOnly = False
        InitializeRepAdminShowChangesObjectData.CurrentlySelectedItem = -1
        InitializeRepAdminShowChangesObjectData.IsEndOfBranch = True
        Dim myItem As Form1.MyListviewItemStruct = New Form1.MyListviewItemStruct
        Dim currentIndex As Integer = -1
        ' Starts at 3 because each local entry increments before use, so the first one, DCName,
        ' gets 4; the five shared entries keep whatever SyntaxID their own initializers give them.
        Dim currentSyntaxID As Integer = 3
        currentIndex = currentIndex + 1
        ' Positions 0 to 4 hold the shared switch entries in a fixed order, so the first local
        ' entry lands at index 5.
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = InitializeRepAdminUserSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = InitializeRepAdminPasswordSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = InitializeRepAdminRPCSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = InitializeRepAdminLDAPSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = InitializeRepAdminCSVSharedSwitchData()
        'first syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "DCName"
        ' The dash-delimited tokens name the other target entries, mixing NameText values
        ' (FSMOType, FSMO_DN/RDN) with Switch values (site:, gc:), so renaming either field on a
        ' sibling leaves a stale token here.
        myItem.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
        ' All five target entries (DCName, SiteName, AllGCsInEnterprise, FSMOType, FSMO_DN/RDN)
        ' are marked required here while their ExclusiveList values set them against each other;
        ' the connection and context lists leave these same entries optional.
        myItem.IsRequired = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem

        'second syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "SiteName"
        myItem.Switch = "site:"
        myItem.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
        myItem.IsRequired = True
        ' Set on entries whose value follows a switch: here site:, below /atts: and /filter:, and
        ' FSMO_DN/RDN, which follows the FSMOType combo switches that end in a colon.
        myItem.ConcatenateTextValueToPrevText = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem


        'third syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "AllGCsInEnterprise"
        myItem.Switch = "gc:"
        myItem.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
        myItem.IsRequired = True
        ' Shares InputControlType 2 with the slash flags below, none of which sets
        ' ConcatenateTextValueToPrevText.
        myItem.InputControlType = 2
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem

        'fourth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "FSMOType"
        ' Excludes only DCName, site: and gc:, not FSMO_DN/RDN, so FSMOType and FSMO_DN/RDN do not
        ' exclude each other; the next entry uses the same string.
        myItem.ExclusiveList = "-DCName-site:-gc:-"
        ' ReDim gives upper bound 5, which is six entries; Count is set by hand to 6 and must be
        ' changed with it if an entry is added or removed.
        ReDim myItem.ComboBoxItems.Item(5)
        myItem.ComboBoxItems.Count = 6
        myItem.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
        myItem.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
        myItem.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
        myItem.ComboBoxItems.Item(1).Switch = "fsmo_im:"
        myItem.ComboBoxItems.Item(2).NameText = "ISTG"
        myItem.ComboBoxItems.Item(2).Switch = "fsmo_istg:"
        myItem.ComboBoxItems.Item(3).NameText = "RID Master"
        myItem.ComboBoxItems.Item(3).Switch = "fsmo_rid:"
        myItem.ComboBoxItems.Item(4).NameText = "PDC Emulator"
        myItem.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
        myItem.ComboBoxItems.Item(5).NameText = "Schema Master"
        myItem.ComboBoxItems.Item(5).Switch = "fsmo_schema:"
        myItem.ForceTextValueAsSwitch = True 'Ignore the actual text in the combobox but rather use the switch
        myItem.IsRequired = True
        ' Among the entries defined here, InputControlType 5 appears only on this one, the one
        ' carrying ComboBoxItems.
        myItem.InputControlType = 5
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem

        'fifth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "FSMO_DN/RDN"
        myItem.ExclusiveList = "-DCName-site:-gc:-"
        myItem.IsRequired = True
        myItem.ConcatenateTextValueToPrevText = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem

        'sixth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "SourceDCObjectGUID"
        myItem.IsRequired = True
        myItem.InputControlType = 1
        ' Group 4 color marks the two identifier entries, which have no Switch and no
        ' ExclusiveList and are both required.
        myItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem


        'seventh syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "NamingContext"
        myItem.IsRequired = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem

        'Eighth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "Verbose"
        ' Entries from here on are optional, use the group 2 color, and each supplies its Switch
        ' text with a leading slash.
        myItem.Switch = "/verbose"
        myItem.InputControlType = 2
        myItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem


        'Ninth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "Statistics"
        myItem.Switch = "/statistics"
        myItem.InputControlType = 2
        myItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem

        'Tenth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "NoIncremental"
        myItem.Switch = "/noincremental"
        myItem.InputControlType = 2
        myItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem

        'Eleventh syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "ObjectSecurity"
        myItem.Switch = "/objectsecurity"
        myItem.InputControlType = 2
        myItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem

        'Twelfth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "Ancestors"
        myItem.Switch = "/ancestors"
        myItem.InputControlType = 2
        myItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem

        'Thirteenth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "Attribute(s)"
        ' Unlike the bare flags above, this switch ends in a colon and sets
        ' ConcatenateTextValueToPrevText, as does /filter: below.
        myItem.Switch = "/atts:"
        myItem.ConcatenateTextValueToPrevText = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem


        'Fourteenth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "LDAPFilter"
        myItem.Switch = "/filter:"
        myItem.ConcatenateTextValueToPrevText = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowChangesObjectData.Item(currentIndex) = myItem

        ' currentIndex is 18 after five shared and fourteen local entries, so the array is trimmed
        ' to 19 elements and Count becomes 19, keeping Count equal to the array length.
        ReDim Preserve InitializeRepAdminShowChangesObjectData.Item(currentIndex)
        InitializeRepAdminShowChangesObjectData.Count = currentIndex + 1
    End Function
End Module
