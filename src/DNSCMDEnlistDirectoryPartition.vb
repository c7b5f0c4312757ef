' Builds the three-entry option list for DNSCMD /EnlistDirectoryPartition. Slot 0 is copied from
' InitializeDNSCMDServerSharedSwitchData, slot 1 is the partition FQDN entered in a text box, and
' slot 2 is the /? help entry. The entries are the same as in the create and delete partition
' lists, and only ParentName differs.
Option Compare Text
Imports CommandXpress.Form1

Module DNSCMDEnlistDirectoryPartition

#Region "DNSCMDEnlistDirectoryPartition Listview Data"

    Public Function InitializeDNSCMDEnlistDirectoryPartitionData() As MyListviewItemsStruct

        InitializeDNSCMDEnlistDirectoryPartitionData.Count = 3
        ' Sized from Count, so the slots run from 0 to 2 and a fourth block would need Count
        ' raised to 4.
        InitializeDNSCMDEnlistDirectoryPartitionData.Item = New MyListviewItemStruct(InitializeDNSCMDEnlistDirectoryPartitionData.Count - 1) {}    'Reset Listview data array to accommodate 3 items
        InitializeDNSCMDEnlistDirectoryPartitionData.ExtractDataOfSelectedItemOnly = False
        ' A leaf list with no SubListviewItems on any entry.
        InitializeDNSCMDEnlistDirectoryPartitionData.IsEndOfBranch = True
        InitializeDNSCMDEnlistDirectoryPartitionData.CurrentlySelectedItem = -1

        InitializeDNSCMDEnlistDirectoryPartitionData.ParentName = "DNSCMD /EnlistDirectoryPartition"


        ' ======================================================================================================
        ' ITEM 0 = Shared Parent
        ' ------------------------------------------------------------------------------------------------------    

        'Inherits the parent commands/switches
        InitializeDNSCMDEnlistDirectoryPartitionData.Item(0) = InitializeDNSCMDServerSharedSwitchData()


        ' ======================================================================================================
        ' ITEM 1:  Parent Partition = PartitionFQDN 
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDEnlistDirectoryPartitionData.Item(1)
            .Index = 1
            ' This entry sets no Switch, so it carries only its name and the value typed into the
            ' text box.
            .NameText = "PartitionFQDN"
            .InputControlType = InputControlTypeEnum.TextBox          'Default
            ' QuoteIfSpace is set here, as on every PartitionFQDN entry in these files.
            .QuoteIfSpace = True
            .IsRequired = True          'Default
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        ' ======================================================================================================
        ' Item 2: Help
        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDEnlistDirectoryPartitionData.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            ' Help takes no input control type; instead it sets ExecuteOnDBLClick and IsHelpItem.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' SyntaxID 5 follows the FQDN's 4, one per slot.
            .SyntaxID = 5
        End With

    End Function


#End Region ' DNSCMDEnlistDirectoryPartition Listview Data


End Module
