' Builds the list-view item table for the RepAdmin ISTG form: five shared switch groups in slots 0
' to 4, the five target-selection items in slots 5 to 9, and a Verbose option in slot 10. Index
' follows the slot while SyntaxID counts from 3, so Verbose ends with Index 10 and SyntaxID 8. The
' 21-slot working array is trimmed to the eleven filled slots and Count is set to 11.
Option Strict On
Option Explicit On 

Module RepAdmin_ISTG

    ''' <summary>
    ''' Each call builds and returns a new structure from locals only, and the caller gets a table
    ''' with no selected item (CurrentlySelectedItem -1).
    ''' </summary>
    Public Function InitializeRepAdminISTGData() As Form1.MyListviewItemsStruct

        Dim MyListviewItems_L1 As Form1.MyListviewItemsStruct
        Dim MyListviewItem_L2 As Form1.MyListviewItemStruct = Nothing

        'Reset main control array boundary
        MyListviewItems_L1.Item = New Form1.MyListviewItemStruct(20) {}
        MyListviewItems_L1.ExtractDataOfSelectedItemOnly = False
        MyListviewItems_L1.CurrentlySelectedItem = -1
        MyListviewItems_L1.IsEndOfBranch = True

        ' Slot cursor; each block pre-increments it, so after the five shared groups it is 4 and
        ' DCName goes to slot 5.
        Dim i As Integer = -1
        Dim CurrentSyntaxID As Integer = 2

        'Shared Switch Group
        i += 1
        ' Order matters here: these five calls fix slots 0 to 4, and every custom Index below
        ' depends on there being exactly five.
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
        ' DCName has no Switch, so the other items' exclusion lists refer to it by its NameText
        ' "DCName".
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
        ' The two target items that carry a Switch (site:, gc:) are referenced by that Switch text
        ' in the other lists, not by NameText.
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
        MyListviewItem_L2.ExclusiveList = "-DCName-site:-gc:-"
        MyListviewItem_L2.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(5) {}
        MyListviewItem_L2.ComboBoxItems.Count = 6
        ' Entries run in a fixed order from Domain Naming Master (slot 0) to Schema Master (slot
        ' 5), each pairing a display name with a switch ending in a colon.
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
        ' FSMO_DN/RDN shares FSMOType's exclusion list, so neither blocks the other.
        MyListviewItem_L2.ConcatenateTextValueToPrevText = True
        MyListviewItem_L2.InputControlType = 1
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'Verbose
        MyListviewItem_L2 = Form1.InitializeMylisviewItemStruct()
        i += 1
        CurrentSyntaxID += 1
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "Verbose"
        ' Verbose is the only item whose switch starts with a slash instead of ending in a colon;
        ' it appears in no ExclusiveList and sets none of its own.
        MyListviewItem_L2.Switch = "/verbose"
        MyListviewItem_L2.InputControlType = 2
        ' The group 4 colour sets Verbose apart from the group 1 target items above.
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'Mark the end boundary
        ReDim Preserve MyListviewItems_L1.Item(i)
        ' The array now spans slots 0 to 10, so Count is 11.
        MyListviewItems_L1.Count = i + 1

        Return MyListviewItems_L1

    End Function

End Module
