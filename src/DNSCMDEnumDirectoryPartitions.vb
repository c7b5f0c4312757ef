' Builds the three-entry option list for DNSCMD /EnumDirectoryPartitions. Slot 0 is copied from
' the shared server switch data, slot 1 is the /custom check box, and slot 2 is the /? help entry.
' This is the only partition list in these files without a PartitionFQDN entry, so it holds no
' free-text input at all.
Option Compare Text
Imports CommandXpress.Form1

Module DNSCMDEnumDirectoryPartitions

#Region "DNSCMDEnumDirectoryPartitions Listview Data"

    Public Function InitializeDNSCMDEnumDirectoryPartitionsData() As MyListviewItemsStruct

        InitializeDNSCMDEnumDirectoryPartitionsData.Count = 3
        ' The array size follows Count, giving slots 0 to 2.
        InitializeDNSCMDEnumDirectoryPartitionsData.Item = New MyListviewItemStruct(InitializeDNSCMDEnumDirectoryPartitionsData.Count - 1) {}    'Reset Listview data array to accommodate 3 items
        InitializeDNSCMDEnumDirectoryPartitionsData.ExtractDataOfSelectedItemOnly = False
        ' A leaf list: no entry here sets SubListviewItems.
        InitializeDNSCMDEnumDirectoryPartitionsData.IsEndOfBranch = True
        InitializeDNSCMDEnumDirectoryPartitionsData.CurrentlySelectedItem = -1

        InitializeDNSCMDEnumDirectoryPartitionsData.ParentName = "DNSCMD /EnumDirectoryPartitions"


        ' ======================================================================================================
        ' ITEM 0 = Shared Parent
        ' ------------------------------------------------------------------------------------------------------    

        'Inherits the parent commands/switches
        InitializeDNSCMDEnumDirectoryPartitionsData.Item(0) = InitializeDNSCMDServerSharedSwitchData()


        ' ======================================================================================================
        ' ITEM 1:  Custom
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDEnumDirectoryPartitionsData.Item(1)
            .Index = 1
            .NameText = "Custom"
            ' Unlike the FQDN entries in the other partition lists, this slot has its own Switch
            ' and sets neither IsRequired nor QuoteIfSpace.
            .Switch = "/custom"
            ' A check box with no ComboBoxItems, like /detail in the partition info list.
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 4 goes to /custom and 5 to Help, one per slot after slot 0.
            .SyntaxID = 4
        End With

        ' ======================================================================================================
        ' ITEM 2: Help 
        ' ------------------------------------------------------------------------------------------------------

        With InitializeDNSCMDEnumDirectoryPartitionsData.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            ' Help again takes no input control type; it sets ExecuteOnDBLClick and IsHelpItem
            ' instead.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


    End Function


#End Region ' DNSCMDEnumDirectoryPartitions Listview Data


End Module
