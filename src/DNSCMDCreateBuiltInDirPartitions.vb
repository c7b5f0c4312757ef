' Builds the five-entry option list for DNSCMD /CreateBuiltInDirPartitions, which
' InitializeDNSCMDCreate attaches to its first entry through SubListviewItems. Slot 0 is copied
' from the shared server switch data. Slots 1 to 3 are check boxes for /domain, /forest and
' /alldomains. Slot 4 is the /? help entry. The three check boxes form a set in which each one
' names the other two in its ExclusiveList.
Option Compare Text
Imports CommandXpress.Form1

Module DNSCMDCreateBuiltInDirPartitions

#Region "DNSCMDCreateBuiltInDirPartitions Listview Data"

    Public Function InitializeDNSCMDCreateBuiltInDirPartitionsData() As MyListviewItemsStruct

        InitializeDNSCMDCreateBuiltInDirPartitionsData.Count = 5
        ' The bound is Count - 1, so the array holds exactly Count entries, 0 to 4. Raising Count
        ' is enough to make room for another block.
        InitializeDNSCMDCreateBuiltInDirPartitionsData.Item = New MyListviewItemStruct(InitializeDNSCMDCreateBuiltInDirPartitionsData.Count - 1) {}    'Reset Listview data array to accommodate 5 items
        InitializeDNSCMDCreateBuiltInDirPartitionsData.ExtractDataOfSelectedItemOnly = False
        ' A leaf list: none of these entries sets SubListviewItems.
        InitializeDNSCMDCreateBuiltInDirPartitionsData.IsEndOfBranch = True
        InitializeDNSCMDCreateBuiltInDirPartitionsData.CurrentlySelectedItem = -1

        InitializeDNSCMDCreateBuiltInDirPartitionsData.ParentName = "DNSCMD /CreateBuiltInDirPartitions"


        ' ======================================================================================================
        ' ITEM 0 = Shared Parent
        ' ------------------------------------------------------------------------------------------------------    

        'Inherits the parent commands/switches
        InitializeDNSCMDCreateBuiltInDirPartitionsData.Item(0) = InitializeDNSCMDServerSharedSwitchData()


        ' ======================================================================================================
        ' ITEM 1: /Domain
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDCreateBuiltInDirPartitionsData.Item(1)
            .Index = 1
            .NameText = "Domain"
            .Switch = "/domain"
            .InputControlType = InputControlTypeEnum.CheckBox
            ' ExclusiveList holds switches, each followed by a hyphen. This entry lists /forest
            ' and /alldomains, and the other two entries each list the remaining pair, so the set
            ' stays symmetric. A fourth switch in the group would have to be added to all three
            ' lists.
            .ExclusiveList = "/forest-/alldomains-"
            ' All three scope check boxes set IsRequired.
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With


        ' ======================================================================================================
        ' Item 2: /Forest
        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDCreateBuiltInDirPartitionsData.Item(2)
            .Index = 2
            .NameText = "Forest"
            .Switch = "/forest"
            .InputControlType = InputControlTypeEnum.CheckBox
            ' The same list as on /domain, with /domain taking the place of /forest.
            .ExclusiveList = "/domain-/alldomains-"
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
        End With

        ' ======================================================================================================
        ' Item 3: /AllDomains
        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDCreateBuiltInDirPartitionsData.Item(3)
            .Index = 3
            .NameText = "AllDomains"
            .Switch = "/alldomains"
            .InputControlType = InputControlTypeEnum.CheckBox
            ' Completes the set, naming /domain and /forest.
            .ExclusiveList = "/domain-/forest-"
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        ' ======================================================================================================
        ' Item 4: Help
        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDCreateBuiltInDirPartitionsData.Item(4)
            .Index = 4
            .NameText = "Help"
            .Switch = "/?"
            ' Help, in the last slot, sets ExecuteOnDBLClick and IsHelpItem instead of an input
            ' control type.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' SyntaxID 8 ends the run 5, 6, 7, 8, which rises by one per slot.
            .SyntaxID = 8
        End With

    End Function


#End Region ' DNSCMDCreateBuiltInDirPartitions Listview Data

End Module
