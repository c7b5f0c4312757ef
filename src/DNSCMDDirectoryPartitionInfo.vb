' Builds the four-entry option list for DNSCMD /DirectoryPartitionInfo. Slot 0 is copied from the
' shared server switch data, slot 1 is the partition FQDN entered in a text box, slot 2 is the
' /detail check box, and slot 3 is the /? help entry. Apart from the extra /detail slot, the
' layout matches the create, delete and enlist partition lists.
Option Compare Text
Imports CommandXpress.Form1

Module DNSCMDDirectoryPartitionInfo

#Region "DNSCMDDirectoryPartitionInfo Listview Data"

    Public Function InitializeDNSCMDDirectoryPartitionInfoData() As MyListviewItemsStruct

        InitializeDNSCMDDirectoryPartitionInfoData.Count = 4
        ' An upper bound of Count - 1 = 3 gives slots 0 to 3. The extra Detail entry is why this
        ' list has four slots where the delete and enlist lists have three.
        InitializeDNSCMDDirectoryPartitionInfoData.Item = New MyListviewItemStruct(InitializeDNSCMDDirectoryPartitionInfoData.Count - 1) {}    'Reset Listview data array to accommodate 4 items
        InitializeDNSCMDDirectoryPartitionInfoData.ExtractDataOfSelectedItemOnly = False
        ' A leaf list: none of these entries sets SubListviewItems.
        InitializeDNSCMDDirectoryPartitionInfoData.IsEndOfBranch = True
        InitializeDNSCMDDirectoryPartitionInfoData.CurrentlySelectedItem = -1

        InitializeDNSCMDDirectoryPartitionInfoData.ParentName = "DNSCMD /DirectoryPartitionInfo"


        ' ======================================================================================================
        ' ITEM 0 = Shared Parent
        ' ------------------------------------------------------------------------------------------------------    

        'Inherits the parent commands/switches
        InitializeDNSCMDDirectoryPartitionInfoData.Item(0) = InitializeDNSCMDServerSharedSwitchData()


        ' ======================================================================================================
        ' ITEM 1:  Parent Partition = PartitionFQDN 
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDDirectoryPartitionInfoData.Item(1)
            .Index = 1
            .NameText = "PartitionFQDN"
            .InputControlType = InputControlTypeEnum.TextBox          'Default
            ' QuoteIfSpace is set on the FQDN entry, as in the other partition lists.
            .QuoteIfSpace = True
            .IsRequired = True          'Default
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 4 matches the FQDN entry in the three-entry partition lists.
            .SyntaxID = 4
        End With

        ' ======================================================================================================
        ' ITEM 2:  /detail  
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDDirectoryPartitionInfoData.Item(2)
            .Index = 2
            .NameText = "Detail"
            .Switch = "/detail"
            ' /detail takes no value, so it is a check box with no ComboBoxItems.
            .InputControlType = InputControlTypeEnum.CheckBox
            ' Shares the group 1 colour with the FQDN entry, so this list uses a single group
            ' colour besides the help colour.
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 5 goes to Detail here, where the three-entry lists give 5 to Help.
            .SyntaxID = 5
        End With


        ' ======================================================================================================
        ' Item 3: Help
        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDDirectoryPartitionInfoData.Item(3)
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' SyntaxID 6 is one past Detail's 5, because the Detail slot moves Help one place down
            ' compared with the three-entry lists.
            .SyntaxID = 6
        End With


    End Function

#End Region ' DNSCMDDirectoryPartitionInfo Listview Data
End Module
