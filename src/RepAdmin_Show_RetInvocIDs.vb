' Builds the list-view parameter items for repadmin /showrepl, as given in the syntax comment
' below. Five shared switch items from other modules come first, followed by the same five target
' items as the /showoutcalls list, with the same names, switches, exclusions and controls. Items
' fill a 21-slot array in order, and the array is then trimmed so Count equals the ten items
' built. Option Compare Text makes string comparisons in this module case-insensitive.
Option Compare Text

Module RepAdmin_Show_RetInvocIDs

    Function InitializeRepAdminShowRetInvocIDsData() As Form1.MyListviewItemsStruct

        Dim myListViewItems As Form1.MyListviewItemsStruct
        myListViewItems = New Form1.MyListviewItemsStruct
        ' 21 slots, 0 to 20; ten are used, and more than 16 own items after the shared five would
        ' raise IndexOutOfRangeException.
        ReDim myListViewItems.Item(20)
        myListViewItems.ExtractDataOfSelectedItemOnly = False
        myListViewItems.CurrentlySelectedItem = -1 'This means that we're at the root branch.
        myListViewItems.IsEndOfBranch = True
        Dim myListviewItem As Form1.MyListviewItemStruct
        myListviewItem = New Form1.MyListviewItemStruct
        Dim myIndex As Integer
        ' Raised before each write, so the first item lands in slot 0 and myIndex stays on the
        ' slot being filled.
        myIndex = -1
        Dim mySyntaxID As Integer
        ' The five own items get syntax numbers 3 to 7; the shared items leave this counter alone.
        mySyntaxID = 2

        'RepAdmin Shared Switches:
        myIndex = myIndex + 1
        ' The shared items occupy slots 0 to 4, in this order.
        myListViewItems.Item(myIndex) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData()

        'repadmin /showrepl [<DCName>] [<SiteName>]

        myListviewItem = Form1.InitializeMylisviewItemStruct
        ' Reinitialising from Form1.InitializeMylisviewItemStruct before every item keeps fields
        ' such as Switch and ComboBoxItems from carrying over from the one before.
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "DCName"
        ' Names sit between dashes, with a dash at each end; DCName, FSMOType and FSMO_DN/RDN are
        ' named by NameText, the site and GC items by Switch text. DCName rules out every other
        ' target item.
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
        ' Set only here and on FSMO_DN/RDN.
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
        ' FSMOType and FSMO_DN/RDN omit each other, so they are the only target items that can be
        ' picked together.
        myListviewItem.ExclusiveList = "-DCName-site:-gc:-"
        ' Six slots, 0 to 5, matching Count = 6; adding a role means raising both.
        ReDim myListviewItem.ComboBoxItems.Item(5)
        myListviewItem.ComboBoxItems.Count = 6
        ' Each entry pairs a NameText with the switch text for one FSMO role.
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

        ' Keeps slots 0 to 9 and drops the spares, so Count is 10 and equals the array length.
        ReDim Preserve myListViewItems.Item(myIndex)
        myListViewItems.Count = myIndex + 1

        InitializeRepAdminShowRetInvocIDsData = myListViewItems

    End Function

End Module
