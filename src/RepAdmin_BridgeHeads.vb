' Builds the end-of-branch input list for the bridgeheads command. It starts with the five shared
' credential and transport switches, adds inputs for targeting by DC name, site, all global
' catalogs or FSMO role plus DN/RDN, and ends with a verbose checkbox. Each local entry is filled
' into a reset struct and stored at the next slot, and the array is trimmed to the filled length
' at the end.
Imports CommandXpress.CommonVariables
Module RepAdmin_BridgeHeads
    Function InitializeRepAdminBridgeHeadsData() As Form1.MyListviewItemsStruct
        With InitializeRepAdminBridgeHeadsData
            ' Room for 21 entries; this list uses 11, and adding more than 21 would throw before
            ' the trim.
            ReDim .Item(20)
            .ExtractDataOfSelectedItemOnly = False  'Whether to extract listview data of the currently selected  option
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
            Dim itemData As Form1.MyListviewItemStruct
            ' Pre-incremented, so the shared switches land at slots 0 to 4. That matches the Index
            ' values 0 to 4 those switch functions assign, and the two stay aligned only while the
            ' call order is kept.
            Dim i As Int32 = -1
            ' Pre-incremented for local entries only, giving SyntaxIDs 3 through 8 from DCName to
            ' Verbose.
            Dim ItemCounter As Int32 = 2

            i += 1
            .Item(i) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData()

            i += 1
            .Item(i) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData()

            'Advanced options 
            'RPC
            i += 1
            .Item(i) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData()

            'LDAP
            i += 1
            .Item(i) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData()

            'CSV
            i += 1
            .Item(i) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData()


            'DCName
            itemData = My.Forms.Form1.InitializeMylisviewItemStruct()
            i += 1
            ItemCounter += 1
            With itemData
                .Index = i
                .NameText = "DCName"
                ' Names of the entries that cannot be combined with DCName, separated by dashes;
                ' the site and gc entries are listed by their switch text.
                .ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = ItemCounter
            End With
            .Item(i) = itemData

            'site:
            itemData = My.Forms.Form1.InitializeMylisviewItemStruct()
            i += 1
            ItemCounter += 1
            With itemData
                .Index = i
                .NameText = "SiteName"
                .Switch = "site:"
                .ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = ItemCounter
            End With
            .Item(i) = itemData

            'gc:
            itemData = My.Forms.Form1.InitializeMylisviewItemStruct()
            i += 1
            ItemCounter += 1
            With itemData
                .Index = i
                .NameText = "AllGCsInEnterprise"
                .Switch = "gc:"
                .ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = ItemCounter
            End With
            .Item(i) = itemData

            'FSMO Type
            '/fsmo_dnm:"Domain Naming Master 
            '/fsmo_im: "Infrastructure Master"
            '/fsmo_istg: "ISTG"
            '/fsmo_rid: "RID Master"
            '/fsmo_pdc: "PDC Emulator"
            '/fsmo_schema: "Schema Master" 

            itemData = My.Forms.Form1.InitializeMylisviewItemStruct()
            i += 1
            ItemCounter += 1
            With itemData
                .Index = i
                .NameText = "FSMOType"
                ' Excludes only the three single targets, leaving FSMO_DN/RDN usable alongside the
                ' role choice.
                .ExclusiveList = "-DCName-site:-gc:-"
                ' Six role choices, indexed 0 to 5 with Count 6. The visible name differs from the
                ' switch emitted, which is why ForceTextValueAsSwitch is set below.
                ReDim .ComboBoxItems.Item(5)
                .ComboBoxItems.Count = 6

                .ComboBoxItems.Item(0).NameText = "Domain Naming Master"
                .ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
                .ComboBoxItems.Item(1).NameText = "Infrastructure Master"
                .ComboBoxItems.Item(1).Switch = "fsmo_im:"
                .ComboBoxItems.Item(2).NameText = "ISTG"
                .ComboBoxItems.Item(2).Switch = "fsmo_istg:"
                .ComboBoxItems.Item(3).NameText = "RID Master"
                .ComboBoxItems.Item(3).Switch = "fsmo_rid:"
                .ComboBoxItems.Item(4).NameText = "PDC Emulator"
                .ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
                .ComboBoxItems.Item(5).NameText = "Schema Master"
                .ComboBoxItems.Item(5).Switch = "fsmo_schema:"

                .ForceTextValueAsSwitch = True 'The text is not the value, so we need to show the appropriate switch 
                .InputControlType = InputControlTypeEnum.ComboBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = ItemCounter
            End With
            .Item(i) = itemData

            'FSMO_DN/RDN
            itemData = My.Forms.Form1.InitializeMylisviewItemStruct()
            i += 1
            ItemCounter += 1
            With itemData
                .Index = i
                .NameText = "FSMO_DN/RDN"
                .ExclusiveList = "-DCName-site:-gc:-"
                ' Set to join its text to the preceding text, which relies on this entry directly
                ' following FSMOType.
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = ItemCounter
            End With
            .Item(i) = itemData

            'VERBOSE
            itemData = My.Forms.Form1.InitializeMylisviewItemStruct()
            i += 1
            ItemCounter += 1
            With itemData
                .Index = i
                .NameText = "Verbose"
                .Switch = "/verbose"
                .InputControlType = InputControlTypeEnum.CheckBox
                ' Uses background group 4, unlike the group 1 targeting inputs and the group 3
                ' shared switches.
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = ItemCounter
            End With
            .Item(i) = itemData

            ' With Verbose added, i ends at 10, so the array shrinks to eleven entries and Count
            ' becomes 11.
            ReDim Preserve .Item(i)
            .Count = i + 1
        End With

    End Function
End Module
