' Builds the item table for a command whose target can be given as a DCName, a SiteName, the gc:
' checkbox or an FSMO role, placed after the five shared switches. The target items reuse the same
' exclusive lists and six-role combo box as the HighestUSN table, but none of them is marked
' required. SyntaxID starts one lower than in the tables that begin at 3, so the five own items
' get 3 through 7. The array is then trimmed to the ten items used.
Option Compare Text

Friend Module RepAdmin_Show_NCSigList
    Public Function InitializeRepAdminShowNCSigListData() As Form1.MyListviewItemsStruct
        Dim SubItemInitialization As Form1.MyListviewItemStruct
        Dim PopulateData As Form1.MyListviewItemsStruct

        With PopulateData
            ' Reserves 21 slots, of which only 10 (0 to 9) are filled.
            .Item = New Form1.MyListviewItemStruct(20) {}
            .ExtractDataOfSelectedItemOnly = False
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
        End With

        SubItemInitialization = New Form1.MyListviewItemStruct()



        Dim j As Integer = -1
        ' Starts at 2 rather than 3, so DCName gets SyntaxID 3 and FSMO_DN/RDN gets 7.
        Dim SyntaxID As Integer = 2

        ' Put Shared Switches at Beginning of Command Syntax
        j = j + 1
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
        ' Dash-delimited: site: and gc: appear by Switch, while FSMOType and FSMO_DN/RDN appear by
        ' NameText. Keep these strings in step with those items' names and switches.
        SubItemInitialization.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
        ' No IsRequired is set on any target alternative here, unlike the same items in the
        ' HighestUSN table.
        SubItemInitialization.InputControlType = InputControlTypeEnum.TextBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        ' Resetting to Form1's defaults before each item keeps the previous item's ExclusiveList
        ' and other fields from carrying over.
        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "SiteName"
        SubItemInitialization.Switch = "site:"
        SubItemInitialization.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
        ' The flag refers to the preceding entry, which is DCName at index 5, so keep SiteName
        ' directly after it.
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
        SubItemInitialization.InputControlType = InputControlTypeEnum.CheckBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "FSMOType"
        ' Excludes DCName, site: and gc: but not FSMO_DN/RDN, which follows it with the
        ' concatenate flag.
        SubItemInitialization.ExclusiveList = "-DCName-site:-gc:-"
        ' Bound 5 gives six entries, matching Count = 6 on the next line; change both together
        ' when a role is added or removed.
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
        ' This item has no Switch of its own; each combo entry carries one, from fsmo_dnm: to
        ' fsmo_schema:.
        SubItemInitialization.ForceTextValueAsSwitch = True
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
        ' Sits at index 9, directly after FSMOType at 8; reordering the entries would change what
        ' this flag is tied to.
        SubItemInitialization.ConcatenateTextValueToPrevText = True
        SubItemInitialization.InputControlType = InputControlTypeEnum.TextBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        ' j is 9, so ten entries remain (0 to 9) and Count becomes 10.
        ReDim Preserve PopulateData.Item(j)
        PopulateData.Count = j + 1

        InitializeRepAdminShowNCSigListData = PopulateData
    End Function
End Module
