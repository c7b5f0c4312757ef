' Builds the ordered table of list-view items for the RepAdmin CheckProp form and returns it as
' one Form1.MyListviewItemsStruct. Five shared switch groups fill slots 0 to 4. Then the
' target-selection items (DCName, SiteName, AllGCsInEnterprise, FSMOType, FSMO_DN/RDN) and three
' required value items are appended. Each appended item takes the running slot as its Index and a
' SyntaxID counted up from 3. Finally the array is cut down to the filled slots and Count is set
' to match.
Option Strict On
Option Explicit On 

Module RepAdmin_CheckProp

    ''' <summary>
    ''' Only locals are used, so each call returns a newly built table and no module state carries
    ''' over between calls.
    ''' </summary>
    Public Function InitializeRepAdminCheckPropData() As Form1.MyListviewItemsStruct

        ' The item array below is allocated with 21 slots (0 to 20) as working space; this form
        ' uses 13, and an item placed past slot 20 would throw IndexOutOfRangeException before the
        ' final trim.
        Dim MyListviewItems_L1 As Form1.MyListviewItemsStruct
        Dim MyListviewItem_L2 As Form1.MyListviewItemStruct = Nothing

        'Reset main control array boundary
        MyListviewItems_L1.Item = New Form1.MyListviewItemStruct(20) {}
        MyListviewItems_L1.ExtractDataOfSelectedItemOnly = False
        MyListviewItems_L1.CurrentlySelectedItem = -1
        MyListviewItems_L1.IsEndOfBranch = True

        ' i holds the last filled slot, so starting at -1 puts the first shared group in slot 0
        ' and leaves i at 4 after the fifth.
        Dim i As Integer = -1
        ' Each custom item increments this before assigning it, so starting at 2 gives DCName
        ' SyntaxID 3; the shared groups take nothing from this counter.
        Dim CurrentSyntaxID As Integer = 2

        'Shared Switch Group
        i += 1
        MyListviewItems_L1.Item(i) = InitializeRepAdminUserSharedSwitchData()

        'Shared Switch Group
        i += 1
        MyListviewItems_L1.Item(i) = InitializeRepAdminPasswordSharedSwitchData()

        'Shared Switch Group
        i += 1
        MyListviewItems_L1.Item(i) = InitializeRepAdminRPCSharedSwitchData()

        'Shared Switch Group
        i += 1
        MyListviewItems_L1.Item(i) = InitializeRepAdminLDAPSharedSwitchData()

        'Shared Switch Group
        i += 1
        MyListviewItems_L1.Item(i) = InitializeRepAdminCSVSharedSwitchData()

        'DCName
        MyListviewItem_L2 = Form1.InitializeMylisviewItemStruct()
        i += 1
        CurrentSyntaxID += 1
        ' Because i and CurrentSyntaxID rise together, every custom item here has SyntaxID equal
        ' to Index minus 2, for example DCName at slot 5 with SyntaxID 3.
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "DCName"
        ' ExclusiveList names other items between dashes, by NameText where the item has no Switch
        ' (DCName, FSMOType, FSMO_DN/RDN) and by Switch where it has one (site:, gc:); renaming
        ' either must be mirrored in every list that mentions it.
        MyListviewItem_L2.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
        MyListviewItem_L2.InputControlType = 1
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'SiteName
        MyListviewItem_L2 = Form1.InitializeMylisviewItemStruct()
        i += 1
        CurrentSyntaxID += 1
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "SiteName"
        MyListviewItem_L2.Switch = "site:"
        MyListviewItem_L2.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
        ' SiteName and FSMO_DN/RDN are the two items carrying this flag, each placed straight
        ' after DCName and FSMOType respectively, so moving these blocks changes which item
        ' precedes them.
        MyListviewItem_L2.ConcatenateTextValueToPrevText = True
        MyListviewItem_L2.InputControlType = 1
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'AllGCsInEnterprise
        MyListviewItem_L2 = Form1.InitializeMylisviewItemStruct()
        i += 1
        CurrentSyntaxID += 1
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "AllGCsInEnterprise"
        MyListviewItem_L2.Switch = "gc:"
        MyListviewItem_L2.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
        MyListviewItem_L2.InputControlType = 2
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'FSMOType
        MyListviewItem_L2 = Form1.InitializeMylisviewItemStruct()
        i += +1
        CurrentSyntaxID += 1
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "FSMOType"
        ' The two FSMO items exclude DCName, site: and gc: but not each other, so they can be
        ' filled together while the three target choices stay mutually exclusive.
        MyListviewItem_L2.ExclusiveList = "-DCName-site:-gc:-"
        MyListviewItem_L2.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(5) {}
        ' Count must equal the six-slot array created above; adding a role means growing both.
        MyListviewItem_L2.ComboBoxItems.Count = 6
        MyListviewItem_L2.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
        MyListviewItem_L2.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
        MyListviewItem_L2.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
        MyListviewItem_L2.ComboBoxItems.Item(1).Switch = "fsmo_im:"
        MyListviewItem_L2.ComboBoxItems.Item(2).NameText = "ISTG"
        MyListviewItem_L2.ComboBoxItems.Item(2).Switch = "fsmo_istg:"
        MyListviewItem_L2.ComboBoxItems.Item(3).NameText = "RID Master"
        MyListviewItem_L2.ComboBoxItems.Item(3).Switch = "fsmo_rid:"
        MyListviewItem_L2.ComboBoxItems.Item(4).NameText = "PDC Emulator"
        MyListviewItem_L2.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
        MyListviewItem_L2.ComboBoxItems.Item(5).NameText = "Schema Master"
        MyListviewItem_L2.ComboBoxItems.Item(5).Switch = "fsmo_schema:"
        MyListviewItem_L2.ForceTextValueAsSwitch = True
        MyListviewItem_L2.InputControlType = 5
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'FSMO_DN/RDN
        MyListviewItem_L2 = Form1.InitializeMylisviewItemStruct()
        i += 1
        CurrentSyntaxID += 1
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "FSMO_DN/RDN"
        MyListviewItem_L2.ExclusiveList = "-DCName-site:-gc:-"
        MyListviewItem_L2.ConcatenateTextValueToPrevText = True
        MyListviewItem_L2.InputControlType = 1
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'NamingContext
        MyListviewItem_L2 = Form1.InitializeMylisviewItemStruct()
        i += 1
        CurrentSyntaxID += 1
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "NamingContext"
        ' NamingContext, OriginatingDCInvocationID and OriginatingUSN are the only required items
        ' and the only ones coloured with group 4 rather than group 1.
        MyListviewItem_L2.IsRequired = True
        MyListviewItem_L2.InputControlType = 1
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2


        'OriginatingDCInvocationID
        MyListviewItem_L2 = Form1.InitializeMylisviewItemStruct()
        i += 1
        CurrentSyntaxID += 1
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "OriginatingDCInvocationID"
        MyListviewItem_L2.IsRequired = True
        MyListviewItem_L2.InputControlType = 1
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'OriginatingUSN
        MyListviewItem_L2 = Form1.InitializeMylisviewItemStruct()
        i += 1
        CurrentSyntaxID += 1
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "OriginatingUSN"
        MyListviewItem_L2.IsRequired = True
        MyListviewItem_L2.InputControlType = 1
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'Mark the end boundary
        ReDim Preserve MyListviewItems_L1.Item(i)
        ' ReDim Preserve has just trimmed the array to slots 0 to 12, so Count becomes 13 and
        ' equals the array length; new items must be added above that trim.
        MyListviewItems_L1.Count = i + 1

        Return MyListviewItems_L1

    End Function

End Module
