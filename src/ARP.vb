' Builds the top-level ARP list of three entries: Add, Delete and Show. Each entry is tagged with
' its command switch and given a child list built by InitializeARPAddData, InitializeARPDeleteData
' or InitializeARPShowData. The returned structure is the root of the ARP branch.
Option Compare Text


Module ARP

    Public Function InitializeARPData() As Form1.MyListviewItemsStruct

        ' Upper bound 2 gives three slots, indices 0 to 2, which matches Count; adding an entry
        ' means raising both.
        InitializeARPData.Item = New Form1.MyListviewItemStruct(2) {}
        InitializeARPData.Count = 3 'number of items in ListViewItems_
        InitializeARPData.ExtractDataOfSelectedItemOnly = True 'include switches only for the item selected by the user
        ' -1 lies outside the 0 to 2 range, so no entry starts selected.
        InitializeARPData.CurrentlySelectedItem = -1
        InitializeARPData.ParentName = "ARP"

        InitializeARPData.Item(0).NameText = "Add"
        InitializeARPData.Item(0).SyntaxID = 2
        InitializeARPData.Item(0).Switch = "-s"
        InitializeARPData.Item(0).Index = 0
        InitializeARPData.Item(0).SubListviewItems = InitializeARPAddData()

        InitializeARPData.Item(1).NameText = "Delete"
        InitializeARPData.Item(1).Switch = "-d"
        InitializeARPData.Item(1).SyntaxID = 2
        InitializeARPData.Item(1).Index = 1
        InitializeARPData.Item(1).SubListviewItems = InitializeARPDeleteData()

        InitializeARPData.Item(2).NameText = "Show"
        InitializeARPData.Item(2).Switch = "-a"
        InitializeARPData.Item(2).SyntaxID = 2
        InitializeARPData.Item(2).Index = 2
        InitializeARPData.Item(2).ExecuteOnDBLClick = True
        InitializeARPData.Item(2).SubListviewItems = InitializeARPShowData()

    End Function

End Module
