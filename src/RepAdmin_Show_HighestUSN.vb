' Builds the table of input items that describes one command's syntax and returns it as a
' Form1.MyListviewItemsStruct. The five shared switch items come first, then this command's own
' items. Each own item starts from Form1's defaults, records its array slot in Index and gets a
' rising SyntaxID. ExclusiveList strings set the target alternatives against each other,
' IsRequired marks the items that must be filled, and PermanentBgColor groups them by color. The
' work array is over-allocated, then trimmed at the end so that Count matches the number of items
' actually placed.
Option Compare Text

Friend Module RepAdmin_Show_HighestUSN
    ''' <summary>
    ''' Takes no arguments and builds the table anew on each call. It depends only on the five
    ''' shared-switch initializers and on Form1.InitializeMylisviewItemStruct.
    ''' </summary>
    Public Function InitializeRepAdminShowHighestUSNData() As Form1.MyListviewItemsStruct
        Dim SubItemInitialization As Form1.MyListviewItemStruct
        Dim PopulateData As Form1.MyListviewItemsStruct

        With PopulateData
            ' Reserves 26 slots (0 to 25) although only 13 are filled; adding items past index 25
            ' would raise IndexOutOfRangeException before the trim at the end runs.
            .Item = New Form1.MyListviewItemStruct(25) {}
            .ExtractDataOfSelectedItemOnly = False
            ' -1 lies outside every item index, so no entry starts out as the current one.
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
        End With

        SubItemInitialization = New Form1.MyListviewItemStruct()



        ' j holds the slot of the last item placed; it is incremented before each assignment, so
        ' the first item lands at index 0.
        Dim j As Integer = -1
        ' The counter is incremented before each use, so the own items get SyntaxID 4 through 11;
        ' it is not applied to the shared switch items.
        Dim SyntaxID As Integer = 3

        ' Put Shared Switches at Beginning of Command Syntax
        j = j + 1
        ' Slots 0 to 4 hold the user, password, RPC, LDAP and CSV switches in that order, so this
        ' command's own items begin at index 5.
        PopulateData.Item(j) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData()
        j = j + 1
        PopulateData.Item(j) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData()
        j = j + 1
        PopulateData.Item(j) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData()
        j = j + 1
        PopulateData.Item(j) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData()
        j = j + 1
        PopulateData.Item(j) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData()

        ' Get Structure Defaults from Main Module
        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "DCName"
        ' Dash-delimited list whose tokens name the other alternatives by Switch where they have
        ' one (site:, gc:) and by NameText otherwise (FSMOType, FSMO_DN/RDN). Renaming an item or
        ' changing its switch means editing every list that mentions it.
        SubItemInitialization.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
        ' All five target alternatives (DCName, SiteName, AllGCsInEnterprise, FSMOType,
        ' FSMO_DN/RDN) carry IsRequired in this table, while their exclusive lists set them
        ' against each other.
        SubItemInitialization.IsRequired = True
        SubItemInitialization.InputControlType = InputControlTypeEnum.TextBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        ' Resetting to Form1's defaults before each item keeps fields set on the previous item,
        ' such as DCName's ExclusiveList, from carrying over into this one.
        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "SiteName"
        SubItemInitialization.Switch = "site:"
        SubItemInitialization.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
        SubItemInitialization.IsRequired = True
        ' SiteName sits at index 6, directly after DCName. This flag refers to the preceding
        ' entry, so reordering the items changes which text it is joined to.
        SubItemInitialization.ConcatenateTextValueToPrevText = True
        SubItemInitialization.InputControlType = InputControlTypeEnum.TextBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "AllGCsInEnterprise"
        SubItemInitialization.Switch = "gc:"
        SubItemInitialization.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
        SubItemInitialization.IsRequired = True
        SubItemInitialization.InputControlType = InputControlTypeEnum.CheckBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "FSMOType"
        ' FSMOType excludes DCName, site: and gc: but not FSMO_DN/RDN, so those two may be used
        ' together.
        SubItemInitialization.ExclusiveList = "-DCName-site:-gc:-"
        ' Bound 5 gives six entries, which matches Count = 6 below; change both together when a
        ' role is added or removed.
        SubItemInitialization.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(5) {}
        SubItemInitialization.ComboBoxItems.Count = 6
        SubItemInitialization.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
        SubItemInitialization.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
        SubItemInitialization.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
        SubItemInitialization.ComboBoxItems.Item(1).Switch = "fsmo_im:"
        SubItemInitialization.ComboBoxItems.Item(2).NameText = "ISTG"
        SubItemInitialization.ComboBoxItems.Item(2).Switch = "fsmo_istg:"
        SubItemInitialization.ComboBoxItems.Item(3).NameText = "RID Master"
        SubItemInitialization.ComboBoxItems.Item(3).Switch = "fsmo_rid:"
        SubItemInitialization.ComboBoxItems.Item(4).NameText = "PDC Emulator"
        SubItemInitialization.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
        SubItemInitialization.ComboBoxItems.Item(5).NameText = "Schema Master"
        SubItemInitialization.ComboBoxItems.Item(5).Switch = "fsmo_schema:"
        ' Unlike the text boxes, this item has no Switch of its own; each of the six combo entries
        ' supplies one, from fsmo_dnm: to fsmo_schema:.
        SubItemInitialization.ForceTextValueAsSwitch = True
        SubItemInitialization.IsRequired = True
        SubItemInitialization.InputControlType = InputControlTypeEnum.ComboBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization


        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "FSMO_DN/RDN"
        SubItemInitialization.ExclusiveList = "-DCName-site:-gc:-"
        SubItemInitialization.IsRequired = True
        ' Placed at index 9, directly after FSMOType at 8, and carries the concatenate flag, so
        ' the two entries must stay adjacent.
        SubItemInitialization.ConcatenateTextValueToPrevText = True
        SubItemInitialization.InputControlType = InputControlTypeEnum.TextBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "NamingContext"
        SubItemInitialization.IsRequired = True
        SubItemInitialization.InputControlType = InputControlTypeEnum.TextBox
        ' NamingContext has no ExclusiveList, so no other item rules it out. It is marked required
        ' on its own and uses group 4's color.
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_4_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "NoCache"
        SubItemInitialization.Switch = "/nocache"
        SubItemInitialization.InputControlType = InputControlTypeEnum.CheckBox
        ' The two optional checkboxes, /nocache and /latency, share group 2's color and get
        ' SyntaxID 10 and 11.
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_2_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "Latency"
        SubItemInitialization.Switch = "/latency"
        SubItemInitialization.InputControlType = InputControlTypeEnum.CheckBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_2_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        ' With j at 12, this trims the array to 13 entries (0 to 12); Preserve keeps the items
        ' already stored.
        ReDim Preserve PopulateData.Item(j)
        ' Count is derived from the same j, so it equals the trimmed length of 13.
        PopulateData.Count = j + 1

        InitializeRepAdminShowHighestUSNData = PopulateData
    End Function
End Module
