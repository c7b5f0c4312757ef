' Builds the parameter list for the repadmin /showproxy form. Five shared switch items come from
' other modules, then five target items grouped by ExclusiveList, a NamingContext/ObjectDN pair, a
' MatchString text value and a MovedObject check box. Items are filled into a 21-slot array in
' order, and the array is then trimmed so that Count equals the number of items, 14 here. Option
' Compare Text makes string comparisons in this module case-insensitive.
Option Compare Text

Module RepAdmin_Show_Proxy

    

    Function InitializeRepAdminShowProxyData() As Form1.MyListviewItemsStruct

        Dim myListViewItems As Form1.MyListviewItemsStruct
        myListViewItems = New Form1.MyListviewItemsStruct
        ' The 21 slots hold the 14 items used here with seven to spare; more than 16 own items
        ' would write past slot 20 and raise IndexOutOfRangeException.
        ReDim myListViewItems.Item(20)
        myListViewItems.ExtractDataOfSelectedItemOnly = False
        myListViewItems.CurrentlySelectedItem = -1 'This means that we're at the root branch.
        myListViewItems.IsEndOfBranch = True
        Dim myListviewItem As Form1.MyListviewItemStruct
        myListviewItem = New Form1.MyListviewItemStruct
        Dim myIndex As Integer
        ' Raised before every write, so slots run from 0 and myIndex stays on the slot being
        ' filled.
        myIndex = -1
        Dim mySyntaxID As Integer
        ' The nine own items get syntax numbers 3 through 11 in the order written; the shared
        ' items do not move this counter.
        mySyntaxID = 2

        'RepAdmin Shared Switches:
        myIndex = myIndex + 1
        ' Slots 0 to 4 hold the shared items in this order.
        myListViewItems.Item(myIndex) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData()

        'repadmin /showproxy <DCName> [<NamingContext>] [<ObjectDN>] | /site:<site_name> | /gc: [<MatchString>] [/movedobject]
        'repadmin /showproxy <DCName> | <NamingContext> | <ObjectDN> | /site:<site_name> | /gc: [<MatchString>] [/movedobject] | /fsmo_dn/rdn: <fsmo_dn/rdn> | /fsmo_im: | /fsmo_rid: | /fsmo_pdc: | /fsmo_schema: | /fsmo_istg: | /fsmo_dnm:

        myListviewItem = Form1.InitializeMylisviewItemStruct
        ' Reinitialising before each item stops fields such as Switch, ExclusiveList or
        ' ComboBoxItems from carrying over from the item before.
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        ' Index is kept equal to the slot number the item is stored in.
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "DCName"
        ' Entries sit between dashes, with a dash at each end; DCName, FSMOType and FSMO_DN/RDN
        ' are referred to by NameText, SiteName and AllGCsInEnterprise by their Switch text.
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
        ' Stored without a leading slash, unlike /movedobject further down.
        myListviewItem.Switch = "site:"
        myListviewItem.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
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
        myListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "FSMOType"
        ' FSMOType and FSMO_DN/RDN omit each other from their lists, so of the five target items
        ' only this pair can be chosen together.
        myListviewItem.ExclusiveList = "-DCName-site:-gc:-"
        ' Six slots, 0 to 5, matching Count = 6; a new role needs both numbers raised.
        ReDim myListviewItem.ComboBoxItems.Item(5)
        myListviewItem.ComboBoxItems.Count = 6
        ' Each entry pairs a NameText with the switch for that role, one for each fsmo_ option in
        ' the syntax lines above.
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
        ' ConcatenateTextValueToPrevText is set only here and on SiteName.
        myListviewItem.ConcatenateTextValueToPrevText = True
        myListviewItem.InputControlType = InputControlTypeEnum.TextBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "NamingContext"
        ' NamingContext and ObjectDN exclude only each other; no target item lists either of them,
        ' so either can go with any target.
        myListviewItem.ExclusiveList = "-ObjectDN-"
        myListviewItem.InputControlType = InputControlTypeEnum.TextBox
        ' Colour group 4 marks this pair, group 5 the MatchString and MovedObject items, and group
        ' 1 the target items.
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "ObjectDN"
        myListviewItem.ExclusiveList = "-NamingContext-"
        myListviewItem.InputControlType = InputControlTypeEnum.TextBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        ' No Switch and no ExclusiveList, so nothing in this list rules MatchString out alongside
        ' any other item.
        myListviewItem.NameText = "MatchString"
        myListviewItem.InputControlType = InputControlTypeEnum.TextBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_5_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "MovedObject"
        ' Unlike site: and gc:, this switch text carries its own leading slash.
        myListviewItem.Switch = "/movedobject"
        myListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_5_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        ' Trims to slots 0 to 13 with contents kept, so Count becomes 14 and matches the array
        ' length.
        ReDim Preserve myListViewItems.Item(myIndex)
        myListViewItems.Count = myIndex + 1

        InitializeRepAdminShowProxyData = myListViewItems

    End Function

End Module
