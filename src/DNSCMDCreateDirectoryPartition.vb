' Builds the three-entry option list for DNSCMD /CreateDirectoryPartition, which
' InitializeDNSCMDCreate attaches to its second entry through SubListviewItems. Slot 0 is copied
' from the shared server switch data, slot 1 is the partition FQDN entered in a text box, and slot
' 2 is the /? help entry. The delete and enlist lists repeat the same layout, including SyntaxIDs
' 4 and 5.
Option Compare Text
Imports CommandXpress.Form1

Module DNSCMDCreateDirectoryPartition
#Region "DNSCMDCreateDirectoryPartition Listview Data"

    Public Function InitializeDNSCMDCreateDirectoryPartitionData() As MyListviewItemsStruct

        InitializeDNSCMDCreateDirectoryPartitionData.Count = 3
        ' The array size follows Count, giving slots 0 to 2.
        InitializeDNSCMDCreateDirectoryPartitionData.Item = New MyListviewItemStruct(InitializeDNSCMDCreateDirectoryPartitionData.Count - 1) {}    'Reset Listview data array to accommodate items
        InitializeDNSCMDCreateDirectoryPartitionData.ExtractDataOfSelectedItemOnly = False
        ' A leaf list: no entry here sets SubListviewItems.
        InitializeDNSCMDCreateDirectoryPartitionData.IsEndOfBranch = True
        InitializeDNSCMDCreateDirectoryPartitionData.CurrentlySelectedItem = -1

        InitializeDNSCMDCreateDirectoryPartitionData.ParentName = "DNSCMD /CreateDirectoryPartition"


        ' ======================================================================================================
        ' ITEM 0 = Shared Parent
        ' ------------------------------------------------------------------------------------------------------    

        'Inherits the parent commands/switches
        InitializeDNSCMDCreateDirectoryPartitionData.Item(0) = InitializeDNSCMDServerSharedSwitchData()


        ' ======================================================================================================
        ' ITEM 1:  Parent Partition = PartitionFQDN 
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDCreateDirectoryPartitionData.Item(1)
            .Index = 1
            ' No Switch is set, so this entry carries only NameText and the typed value, unlike
            ' Help, which has /?.
            .NameText = "PartitionFQDN"
            .InputControlType = InputControlTypeEnum.TextBox          'Default
            ' QuoteIfSpace is set on the FQDN entry here, as it is on the same entry in the
            ' delete, enlist and info lists.
            .QuoteIfSpace = True
            .IsRequired = True          'Default
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 4 for the FQDN and 5 for Help, one per slot after the shared slot 0.
            .SyntaxID = 4
        End With

        ' ======================================================================================================
        ' Item 2: Help
        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDCreateDirectoryPartitionData.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


    End Function
#End Region ' DNSCMDCreateDirectoryPartition Listview Data

End Module
