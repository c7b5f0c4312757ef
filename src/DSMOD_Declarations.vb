Option Compare Text
Module DSMOD_Declarations
    ''' <summary>
    ''' Fills the eight object kinds under node 1/2 of the shared command tree. Each kind's
    ''' Initialize call fills that kind's own field list, so those calls must run after the array is
    ''' created below. A new array made later would discard what they wrote.
    ''' </summary>
    Public Function InitializeDSMODData() As Form1.MyListviewItemsStruct
        ' Count must match the array length set below. Upper bound 7 gives eight slots, 0 through
        ' 7.
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Count = 8
        ' True here, while the contact field list under this menu sets it False. IsEndOfBranch
        ' differs the same way, because this list leads to further lists.
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = False
        ' -1 lies outside 0..7, so no kind starts out selected.
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item = New Form1.MyListviewItemStruct(7) {}
        ' Each kind repeats its slot number in Index and uses SyntaxID 2. Adding a kind means
        ' raising both Count and the array bound, then calling its Initialize after its fields are
        ' set.
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "Computer"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "Computer"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 2%
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        InitializeDSMODComputer()
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "Contact"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).Switch = "Contact"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 2%
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        InitializeDSMODContact()
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).NameText = "Group"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).Switch = "Group"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SyntaxID = 2%
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).Index = 2
        InitializeDSMODGroup()
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).NameText = "OU"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).Switch = "OU"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SyntaxID = 2%
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).Index = 3
        InitializeDSMODOU()
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).NameText = "Server"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).Switch = "Server"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SyntaxID = 2%
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).Index = 4
        InitializeDSMODServer()
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).NameText = "User"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).Switch = "User"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SyntaxID = 2%
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).Index = 5
        InitializeDSMODUser()
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).NameText = "Quota"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).Switch = "Quota"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SyntaxID = 2%
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).Index = 6
        InitializeDSMODQuota()
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).NameText = "Partition"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).Switch = "Partition"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SyntaxID = 2%
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).Index = 7
        InitializeDSMODPartition()
    End Function
End Module
