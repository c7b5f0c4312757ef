' Builds the list-view item table for the RepAdmin DSAGUID form, with the same layout as the other
' RepAdmin builders here: five shared switch groups in slots 0 to 4, the five target-selection
' items in slots 5 to 9, then one GUID entry in slot 10. Index follows the slot and SyntaxID runs
' from 3 to 8, always two below Index. The working array is trimmed to the eleven filled slots
' before the table is returned with Count 11.
Option Strict On
Option Explicit On 

Module RepAdmin_DSAGUID

    ''' <summary>
    ''' Returns a new table on each call; CurrentlySelectedItem starts at -1 and
    ''' ExtractDataOfSelectedItemOnly at False, so the table starts with no selection.
    ''' </summary>
    Public Function InitializeRepAdminDSAGUIDData() As Form1.MyListviewItemsStruct

        ' The Item array gets 21 working slots below; only 11 are filled, and the trim at the end
        ' discards the rest.
        Dim MyListviewItems_L1 As Form1.MyListviewItemsStruct
        Dim MyListviewItem_L2 As Form1.MyListviewItemStruct = Nothing

        'Reset main control array boundary
        MyListviewItems_L1.Item = New Form1.MyListviewItemStruct(20) {}
        MyListviewItems_L1.ExtractDataOfSelectedItemOnly = False
        MyListviewItems_L1.CurrentlySelectedItem = -1
        MyListviewItems_L1.IsEndOfBranch = True

        Dim i As Integer = -1
        ' Pre-incremented for each custom item, so DCName gets 3 and GUID gets 8.
        Dim CurrentSyntaxID As Integer = 2

        'Shared Switch Group
        i += 1
        ' The shared groups must come first: the custom items take slot numbers from i, so
        ' inserting or removing a group here shifts every later Index, while the SyntaxID values
        ' stay the same.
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
        ' DCName, SiteName (site:) and AllGCsInEnterprise (gc:) each exclude the other two and
        ' both FSMO items; GUID appears in no exclusion list.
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
        ' Six combo entries fill the 0 to 5 array exactly; each pairs a display name with its own
        ' switch, while FSMOType itself sets no Switch.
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

        'GUID
        MyListviewItem_L2 = Form1.InitializeMylisviewItemStruct()
        ' GUID is the only item after the target group and uses group 4's colour; unlike the value
        ' items in the CheckProp table it is not marked IsRequired.
        i += 1
        CurrentSyntaxID += 1
        MyListviewItem_L2.Index = i
        MyListviewItem_L2.NameText = "GUID"
        MyListviewItem_L2.InputControlType = 1
        MyListviewItem_L2.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        MyListviewItem_L2.SyntaxID = CurrentSyntaxID
        MyListviewItems_L1.Item(i) = MyListviewItem_L2

        'Mark the end boundary
        ReDim Preserve MyListviewItems_L1.Item(i)
        ' After the trim the array holds slots 0 to 10, giving Count 11.
        MyListviewItems_L1.Count = i + 1

        Return MyListviewItems_L1

    End Function
End Module
