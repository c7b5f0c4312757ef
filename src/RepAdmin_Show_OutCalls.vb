' Builds the parameter list for the repadmin /showoutcalls form. Five shared switch items come
' from other modules, then five target items of its own, each tagged with a name, an optional
' switch, the items it excludes, an input control, a colour group and a syntax number. Items are
' written into an oversized array in slot order, the array is trimmed to the last slot used, and
' Count is set to match. Option Compare Text makes string comparisons in this module
' case-insensitive.
Option Compare Text

Module RepAdmin_Show_OutCalls

    

    Function InitializeRepAdminShowOutCallsData() As Form1.MyListviewItemsStruct

        Dim myListViewItems As Form1.MyListviewItemsStruct
        myListViewItems = New Form1.MyListviewItemsStruct
        ' ReDim Item(20) gives 21 slots, 0 to 20, so after the five shared items at most 16 own
        ' items fit before a write past slot 20 raises IndexOutOfRangeException.
        ReDim myListViewItems.Item(20)
        myListViewItems.ExtractDataOfSelectedItemOnly = False
        myListViewItems.CurrentlySelectedItem = -1 'This means that we're at the root branch.
        myListViewItems.IsEndOfBranch = True
        Dim myListviewItem As Form1.MyListviewItemStruct
        myListviewItem = New Form1.MyListviewItemStruct
        Dim myIndex As Integer
        ' Starting at -1 and raising it before each write puts the first item in slot 0 and keeps
        ' myIndex on the slot being filled.
        myIndex = -1
        Dim mySyntaxID As Integer
        ' Raised before each own item, so the own items here get 3, 4, 5, 6 and 7; the shared
        ' items leave it unchanged.
        mySyntaxID = 2

        'RepAdmin Shared Switches:
        myIndex = myIndex + 1
        ' The shared items take slots 0 to 4 in this fixed order, ahead of the command's own
        ' items.
        myListViewItems.Item(myIndex) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData()

        'repadmin /showoutcalls <DCName> [<NamingContext>] | /site:<site_name> | /gc: | /fsmo_im: | /fsmo_rid: | /fsmo_pdc: | /fsmo_schema: | /fsmo_istg: | /fsmo_dnm: | /fsmo_dn/rdn: <fsmo_dn/rdn>

        myListviewItem = Form1.InitializeMylisviewItemStruct
        ' Taking a fresh value from Form1.InitializeMylisviewItemStruct before each item keeps
        ' fields such as Switch or ComboBoxItems from carrying over from an earlier item.
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "DCName"
        ' Entries sit between dashes, with a dash at each end, and name other items by NameText
        ' (DCName, FSMOType, FSMO_DN/RDN) or by Switch (site:, gc:); DCName rules out all four
        ' other target items.
        myListviewItem.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
        myListviewItem.InputControlType = InputControlTypeEnum.TextBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "SiteName"
        myListviewItem.Switch = "site:"
        myListviewItem.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
        ' Set only on SiteName and FSMO_DN/RDN in this list.
        myListviewItem.ConcatenateTextValueToPrevText = True
        myListviewItem.InputControlType = InputControlTypeEnum.TextBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "AllGCsInEnterprise"
        myListviewItem.Switch = "gc:"
        myListviewItem.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
        ' A check box, since the syntax line above gives /gc: no value.
        myListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "FSMOType"
        ' FSMOType and FSMO_DN/RDN leave each other out of their lists, so they are the only two
        ' target items that may be chosen together.
        myListviewItem.ExclusiveList = "-DCName-site:-gc:-"
        ' ReDim Item(5) makes six slots, 0 to 5, which Count = 6 must match; adding a role means
        ' raising both.
        ReDim myListviewItem.ComboBoxItems.Item(5)
        myListviewItem.ComboBoxItems.Count = 6
        myListviewItem.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
        myListviewItem.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
        myListviewItem.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
        myListviewItem.ComboBoxItems.Item(1).Switch = "fsmo_im:"
        myListviewItem.ComboBoxItems.Item(2).NameText = "ISTG"
        myListviewItem.ComboBoxItems.Item(2).Switch = "fsmo_istg:"
        myListviewItem.ComboBoxItems.Item(3).NameText = "RID Master"
        myListviewItem.ComboBoxItems.Item(3).Switch = "fsmo_rid:"
        myListviewItem.ComboBoxItems.Item(4).NameText = "PDC Emulator"
        myListviewItem.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
        myListviewItem.ComboBoxItems.Item(5).NameText = "Schema Master"
        myListviewItem.ComboBoxItems.Item(5).Switch = "fsmo_schema:"
        myListviewItem.ForceTextValueAsSwitch = True
        myListviewItem.InputControlType = InputControlTypeEnum.ComboBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "FSMO_DN/RDN"
        myListviewItem.ExclusiveList = "-DCName-site:-gc:-"
        myListviewItem.ConcatenateTextValueToPrevText = True
        myListviewItem.InputControlType = InputControlTypeEnum.TextBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        ' ReDim Preserve keeps slots 0 to myIndex and drops the spare ones. With myIndex at 9,
        ' Count becomes 10, so Count equals the array length.
        ReDim Preserve myListViewItems.Item(myIndex)
        myListViewItems.Count = myIndex + 1




        InitializeRepAdminShowOutCallsData = myListViewItems

    End Function

End Module
