' Builds the list-view parameter items for repadmin /showreps, as the syntax comment below gives
' it. Five shared switch items come from other modules, then the same five target items as the
' other list builders, SourceDCObjectGUID and NamingContext text values, and seven flag check
' boxes. Items are written into a 21-slot array in order, each with a slot index and a syntax
' number, and the array is then trimmed so Count equals the 19 items built. Option Compare Text
' makes string comparisons in this module case-insensitive.
Option Compare Text

Module RepAdmin_Show_ReplPartners

    Function InitializeRepAdminShowReplPartnersData() As Form1.MyListviewItemsStruct

        Dim myListViewItems As Form1.MyListviewItemsStruct
        myListViewItems = New Form1.MyListviewItemsStruct
        ' With 19 items, only slots 19 and 20 stay free; two more own items fit, and a third would
        ' write past slot 20 and raise IndexOutOfRangeException.
        ReDim myListViewItems.Item(20)
        myListViewItems.ExtractDataOfSelectedItemOnly = False
        myListViewItems.CurrentlySelectedItem = -1 'This means that we're at the root branch.
        myListViewItems.IsEndOfBranch = True
        Dim myListviewItem As Form1.MyListviewItemStruct
        myListviewItem = New Form1.MyListviewItemStruct
        Dim myIndex As Integer
        ' myIndex starts one below the first slot and is raised before each write, so it stays on
        ' the slot being filled.
        myIndex = -1
        Dim mySyntaxID As Integer
        ' Own items receive syntax numbers 3 to 16 in the order written; the shared items do not
        ' advance this counter.
        mySyntaxID = 2

        'RepAdmin Shared Switches:
        myIndex = myIndex + 1
        ' Slots 0 to 4 hold the shared items in this fixed order before any own item.
        myListViewItems.Item(myIndex) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData()
        myIndex = myIndex + 1
        myListViewItems.Item(myIndex) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData()

        'repadmin /showreps [<DCName>] [<SiteName>]

        myListviewItem = Form1.InitializeMylisviewItemStruct
        ' Each own item starts from a fresh value from Form1.InitializeMylisviewItemStruct, so
        ' fields set on the previous item, such as Switch or ComboBoxItems, do not leak into it.
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        ' Index is kept equal to the slot the item goes into.
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "DCName"
        ' Dash-delimited with a dash at each end; DCName, FSMOType and FSMO_DN/RDN are named by
        ' NameText, the site and GC items by their Switch text.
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
        ' ConcatenateTextValueToPrevText is set only on SiteName and FSMO_DN/RDN in this list.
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
        ' FSMOType and FSMO_DN/RDN leave each other out, making them the only target pair that can
        ' be combined.
        myListviewItem.ExclusiveList = "-DCName-site:-gc:-"
        ' Six slots, 0 to 5, which Count = 6 must match; a new role needs both raised.
        ReDim myListviewItem.ComboBoxItems.Item(5)
        myListviewItem.ComboBoxItems.Count = 6
        ' Each entry pairs a NameText with the switch text for one FSMO role, stored without a
        ' leading slash.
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

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        ' SourceDCObjectGUID and NamingContext have no Switch and no ExclusiveList, so this list
        ' lets them go with any target.
        myListviewItem.NameText = "SourceDCObjectGUID"
        myListviewItem.InputControlType = InputControlTypeEnum.TextBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        ' Unlike the NamingContext item of the /showproxy list, this one has no ExclusiveList.
        myListviewItem.NameText = "NamingContext"
        myListviewItem.InputControlType = InputControlTypeEnum.TextBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        ' The seven check boxes from here to the end each store a switch with its leading slash
        ' and have no ExclusiveList, so this data allows any mix of them.
        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "Verbose"
        myListviewItem.Switch = "/verbose"
        myListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        ' All items after the target group use colour group 4, while the target items use group 1.
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "NoCache"
        myListviewItem.Switch = "/nocache"
        myListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "RepSto"
        myListviewItem.Switch = "/repsto"
        myListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "DisplayConnectionObjects"
        myListviewItem.Switch = "/conn"
        myListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "DisplayAllReplicationPartners"
        myListviewItem.Switch = "/all"
        myListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "ErrorsOnly"
        myListviewItem.Switch = "/errorsonly"
        myListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        ' InterSite is the last item, in slot 18 with syntax number 16.
        myListviewItem = Form1.InitializeMylisviewItemStruct
        myIndex = myIndex + 1
        mySyntaxID = mySyntaxID + 1
        myListviewItem.Index = myIndex
        myListviewItem.NameText = "InterSite"
        myListviewItem.Switch = "/intersite"
        myListviewItem.InputControlType = InputControlTypeEnum.CheckBox
        myListviewItem.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        myListviewItem.SyntaxID = mySyntaxID
        myListViewItems.Item(myIndex) = myListviewItem

        ' ReDim Preserve keeps slots 0 to 18 and drops 19 and 20; Count then becomes 19, equal to
        ' the array length.
        ReDim Preserve myListViewItems.Item(myIndex)
        myListViewItems.Count = myIndex + 1




        InitializeRepAdminShowReplPartnersData = myListViewItems

    End Function

End Module
