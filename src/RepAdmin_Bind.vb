' Builds the end-of-branch input list for the bind command. It first places the five shared
' switches (user, password, RPC, LDAP, CSV) in a fixed order. It then adds five local inputs for
' choosing a target by DC name, by site, by all global catalogs, or by FSMO role plus a DN/RDN.
' The array is oversized at the start and trimmed at the end, so entries can be added without
' recounting.
Imports CommandXpress.CommonVariables
Module RepAdmin_Bind
    Function InitializeRepAdminBindData() As Form1.MyListviewItemsStruct
        With InitializeRepAdminBindData
            ' Upper bound 20 caps the list at 21 entries; storing a 22nd entry throws before the
            ' trim below is reached.
            ReDim .Item(20)
            .ExtractDataOfSelectedItemOnly = False  'Whether to extract listview data of the currently selected  option
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
            Dim itemData As Form1.MyListviewItemStruct
            ' i is the last filled slot and is bumped before each store, so the first entry lands
            ' at 0. The shared switches set their own Index to 0 through 4, matching the order of
            ' these five calls, so reordering the calls breaks that match.
            Dim i As Int32 = -1
            ' Bumped before each local entry, so DCName gets SyntaxID 3, SiteName 4,
            ' AllGCsInEnterprise 5, FSMOType 6 and FSMO_DN/RDN 7, all below the 20 to 24 used by
            ' the shared switches.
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
                ' Dash-delimited list of the entries this one excludes. DCName, SiteName and
                ' AllGCsInEnterprise each exclude every other target, while FSMOType and
                ' FSMO_DN/RDN do not list each other, so that pair can be used together.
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
                .ExclusiveList = "-DCName-site:-gc:-"
                ' Six choices (upper bound 5) with Count set to match; each choice shows a role
                ' name while its Switch holds the text to emit.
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
                ' Flagged to join its text to the preceding text, so it is kept directly after
                ' FSMOType.
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = ItemCounter
            End With
            .Item(i) = itemData

            ' Trims the 21 slots down to the i+1 actually filled. Here i ends at 9, which leaves
            ' ten entries and a Count of 10.
            ReDim Preserve .Item(i)
            .Count = i + 1
        End With

    End Function

End Module
