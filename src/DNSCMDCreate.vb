' Builds the two-entry branch under DNSCMD for the create commands. Each entry links to the list
' that holds that command's options: /createbuiltindirectorypartitions uses
' InitializeDNSCMDCreateBuiltInDirPartitionsData, and /createdirectorypartition uses
' InitializeDNSCMDCreateDirectoryPartitionData. Both child lists are rebuilt on every call.
Option Compare Text
Imports CommandXpress.Form1

Module DNSCMDCreate

#Region "Program specific functions for DNSCMDCreate Listview"

    Public Function InitializeDNSCMDCreateData() As MyListviewItemsStruct

        ' The upper bound 1 is a literal, so Count on the next line has to be kept at 2 by hand.
        InitializeDNSCMDCreateData.Item = New MyListviewItemStruct(1) {}    'Reset Listview data array to accommodate 2 items

        InitializeDNSCMDCreateData.Count = 2
        ' True here, while every leaf list in these files sets False.
        InitializeDNSCMDCreateData.ExtractDataOfSelectedItemOnly = True
        InitializeDNSCMDCreateData.CurrentlySelectedItem = -1

        InitializeDNSCMDCreateData.ParentName = "DNSCMD"

        InitializeDNSCMDCreateData.Item(0).NameText = "BuiltInDirPartitions"
        InitializeDNSCMDCreateData.Item(0).SyntaxID = 3
        InitializeDNSCMDCreateData.Item(0).Switch = "/createbuiltindirectorypartitions"
        InitializeDNSCMDCreateData.Item(0).Index = 0
        ' This call fills the first entry's sub-list; the second entry is filled the same way
        ' below.
        InitializeDNSCMDCreateData.Item(0).SubListviewItems = InitializeDNSCMDCreateBuiltInDirPartitionsData()

        InitializeDNSCMDCreateData.Item(1).NameText = "DirectoryPartition"
        InitializeDNSCMDCreateData.Item(1).Switch = "/createdirectorypartition"

        InitializeDNSCMDCreateData.Item(1).SyntaxID = 3

        InitializeDNSCMDCreateData.Item(1).Index = 1
        InitializeDNSCMDCreateData.Item(1).SubListviewItems = InitializeDNSCMDCreateDirectoryPartitionData()

    End Function


#End Region ' Program specific functions for DNSCMDCreate Listview
End Module
