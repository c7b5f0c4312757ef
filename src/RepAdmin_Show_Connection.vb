' Builds the flat input list for the show-connection command: the five shared switch entries at
' positions 0 to 4, then ten local entries appended in order, with currentIndex serving as both
' array position and Index. Each local entry is reset from Form1.InitializeMylisviewItemStruct,
' filled, and stored, and SyntaxID runs from 3 to 12. The target entries match those of the
' changes-object list, but none is required here. Three required group 4 entries form a separate
' mutually exclusive set. The array is trimmed to 15 elements before Count is set.
Option Explicit On

Module RepAdmin_Show_Connection
    Public Function InitializeRepAdminShowConnectionData() As Form1.MyListviewItemsStruct

        InitializeRepAdminShowConnectionData = New Form1.MyListviewItemsStruct
        ' The 21 slots (0 to 20) hold the 15 entries filled below; storing more than 21 before the
        ' trim would throw IndexOutOfRangeException.
        InitializeRepAdminShowConnectionData.Item = New Form1.MyListviewItemStruct(20) {}
        InitializeRepAdminShowConnectionData.ExtractDataOfSelectedItemOnly = False
        InitializeRepAdminShowConnectionData.CurrentlySelectedItem = -1
        InitializeRepAdminShowConnectionData.IsEndOfBranch = True
        Dim myItem As Form1.MyListviewItemStruct = New Form1.MyListviewItemStruct
        Dim currentIndex As Integer = -1
        ' Starts at 2, so the first local entry, DCName, gets 3 after the increment; the
        ' changes-object list starts one higher.
        Dim currentSyntaxID As Integer = 2

        currentIndex = currentIndex + 1
        ' The shared entries go first, in the same order as in the other lists, so local entries
        ' begin at index 5.
        InitializeRepAdminShowConnectionData.Item(currentIndex) = InitializeRepAdminUserSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowConnectionData.Item(currentIndex) = InitializeRepAdminPasswordSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowConnectionData.Item(currentIndex) = InitializeRepAdminRPCSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowConnectionData.Item(currentIndex) = InitializeRepAdminLDAPSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowConnectionData.Item(currentIndex) = InitializeRepAdminCSVSharedSwitchData()

        'first syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "DCName"
        ' The tokens between dashes name the other target entries, mixing NameText values and
        ' Switch values of siblings; renaming either field on a sibling leaves a stale token.
        myItem.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
        ' Unlike the changes-object list, neither this entry nor the other four target entries is
        ' marked IsRequired.
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowConnectionData.Item(currentIndex) = myItem
        'second syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "SiteName"
        myItem.Switch = "site:"
        myItem.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
        ' SiteName and FSMO_DN/RDN set this flag, and so does FromServerRDN with /from:; DCName,
        ' the first of the group, does not.
        myItem.ConcatenateTextValueToPrevText = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowConnectionData.Item(currentIndex) = myItem

        'third
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "AllGCsInEnterprise"
        myItem.Switch = "gc:"
        myItem.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
        myItem.InputControlType = 2
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowConnectionData.Item(currentIndex) = myItem


        'fourth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "FSMOType"
        myItem.ExclusiveList = "-DCName-site:-gc:-"
        ' Upper bound 5 gives six entries, matching the hand-set Count of 6, so the two must
        ' change together.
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
        ' Among the entries defined here, only this one uses InputControlType 5 and ComboBoxItems,
        ' each combo entry carrying its own Switch.
        myItem.InputControlType = 5
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowConnectionData.Item(currentIndex) = myItem

        'fifth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "FSMO_DN/RDN"
        ' Same list as FSMOType, which also omits FSMO_DN/RDN, so these two do not exclude each
        ' other.
        myItem.ExclusiveList = "-DCName-site:-gc:-"
        myItem.ConcatenateTextValueToPrevText = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowConnectionData.Item(currentIndex) = myItem

        'sixth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "ServerRDN"
        ' ServerRDN, ContainerDN and DCGUID each list the other two, forming an exclusive set
        ' separate from the target entries; all three are required and have no Switch.
        myItem.ExclusiveList = "-DCGUID-ContainerDN-"
        myItem.IsRequired = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowConnectionData.Item(currentIndex) = myItem


        'seventh syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "ContainerDN"
        myItem.ExclusiveList = "-DCGUID-ServerRDN-"
        myItem.IsRequired = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowConnectionData.Item(currentIndex) = myItem

        'eighth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "DCGUID"
        myItem.ExclusiveList = "-ContainerDN-ServerRDN-"
        myItem.IsRequired = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowConnectionData.Item(currentIndex) = myItem

        'ninth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "FromServerRDN"
        ' Optional and in the group 4 color like the identifiers above, but with a /from: switch
        ' and no ExclusiveList.
        myItem.Switch = "/from:"
        myItem.ConcatenateTextValueToPrevText = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowConnectionData.Item(currentIndex) = myItem

        'tenth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "Intersite"
        ' The only group 2 entry in this list, a bare flag with InputControlType 2.
        myItem.Switch = "/intersite"
        myItem.InputControlType = 2
        myItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowConnectionData.Item(currentIndex) = myItem


        ' currentIndex is 14 after five shared and ten local entries, so the array shrinks to 15
        ' elements and Count becomes 15.
        ReDim Preserve InitializeRepAdminShowConnectionData.Item(currentIndex)
        InitializeRepAdminShowConnectionData.Count = currentIndex + 1
    End Function
End Module
