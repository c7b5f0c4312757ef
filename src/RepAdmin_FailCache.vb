' Builds the list-view item table for the RepAdmin FailCache form, which has no command-specific
' value items. It holds only the five shared switch groups (slots 0 to 4) and the five
' target-selection items (slots 5 to 9). Each target item takes its slot as Index and a SyntaxID
' from 3 to 7. The 21-slot working array is trimmed to the ten used slots and Count is set to 10.
Option Strict On
Option Explicit On 

Module RepAdmin_FailCache

    ''' <summary>
    ''' No custom item in this table sets IsRequired, and every custom item uses group 1's colour.
    ''' </summary>
    Public Function InitializeRepAdminFailCacheData() As Form1.MyListviewItemsStruct

        Dim MyListviewItems_L1 As Form1.MyListviewItemsStruct
        Dim MyListviewItem_L2 As Form1.MyListviewItemStruct = Nothing

        'Reset main control array boundary
        MyListviewItems_L1.Item = New Form1.MyListviewItemStruct(20) {}
        MyListviewItems_L1.ExtractDataOfSelectedItemOnly = False
        MyListviewItems_L1.CurrentlySelectedItem = -1
        MyListviewItems_L1.IsEndOfBranch = True

        Dim i As Integer = -1
        ' Counter for custom items only, incremented before use so the five target items get 3 to
        ' 7.
        Dim CurrentSyntaxID As Integer = 2

        'Shared Switch Group
        i += 1
        ' The shared group results are stored as whole items; this function sets no Index or
        ' SyntaxID on them, so whatever values they carry come from their builders.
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
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "DCName"
        ' A dash opens and closes every token, so each name in the list is delimited on both
        ' sides, for example "-site:-" for SiteName.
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
        ' The lists for SiteName and AllGCsInEnterprise differ only in naming each other, gc:
        ' there and site: here.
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
        MyListviewItem_L2.ExclusiveList = "-DCName-site:-gc:-"
        MyListviewItem_L2.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(5) {}
        ' Count 6 matches the array bounds 0 to 5; a mismatch would leave Count and the array out
        ' of step.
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

        ' ForceTextValueAsSwitch is set only on FSMOType, the one item whose switch texts are held
        ' in its combo entries rather than in Switch.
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
        ' FSMO_DN/RDN has no Switch and is the last item in this table, at slot 9 with SyntaxID 7.
        MyListviewItem_L2.ConcatenateTextValueToPrevText = True
        MyListviewItem_L2.InputControlType = 1
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'Mark the end boundary
        ReDim Preserve MyListviewItems_L1.Item(i)
        ' Trimmed to slots 0 to 9, so Count is 10.
        MyListviewItems_L1.Count = i + 1

        Return MyListviewItems_L1

    End Function
End Module
