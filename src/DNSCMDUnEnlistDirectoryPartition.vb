Option Compare Text
Option Explicit On
Option Strict On
Module DNSCMDUnEnlistDirectoryPartition

#Region "DNSCMD /UnEnlistDirectoryPartition"
    ''' <summary>
    ''' Builds a new option list for the /UnEnlistDirectoryPartition command on each call, with the
    ''' shared server entry, the partition name and Help.
    ''' </summary>
    Public Function InitializeDNSCMDUnEnlistDirectoryPartitionData() As Form1.MyListviewItemsStruct
        Dim DNSCMDUnEnlistDirectoryPartitionData As New Form1.MyListviewItemsStruct
        With DNSCMDUnEnlistDirectoryPartitionData
            ' Three items occupy indices 0 to 2: the shared server entry, the partition name and
            ' help.
            .Count = 3
            ' The ReDim gives indices 0 to 2, matching Count, so a new option needs Count raised
            ' first.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /UnEnlistDirectoryPartition"

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()

            ' Item 1 has no Switch assigned, so the only thing it supplies is the FQDN typed into
            ' its text box.
            .Item(1).Index = 1
            .Item(1).NameText = "PartitionFQDN"
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).QuoteIfSpace = True
            ' The partition FQDN is the only option here marked IsRequired. It also has
            ' QuoteIfSpace set.
            .Item(1).IsRequired = True
            .Item(1).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' SyntaxID values here, 4 and 5, repeat numbers used by the /Statistics list, so they
            ' are only compared within a single command's list.
            .Item(1).SyntaxID = 4

            .Item(2).Index = 2
            .Item(2).NameText = "Help"
            .Item(2).Switch = "/?"
            ' Help is configured the same way as in the /Statistics list: switch /?, run on
            ' double-click, help colour.
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .Item(2).IsHelpItem = True
            .Item(2).SyntaxID = 5
        End With

        Return DNSCMDUnEnlistDirectoryPartitionData
    End Function
#End Region

End Module
