' Builds the DSMOD level of the command tree: eight object-type nodes, Computer through Partition,
' at ADCommandsVirtualListviewTree_ Item(1), then Item(2). The level's header fields and node
' array are set first. Each node is then named, and its own initializer is called right away to
' fill that node's parameter list, so every initializer writes into a slot that already exists.
Option Compare Text
Module DSMOD_Declarations
    Public Function InitializeDSMODData() As Form1.MyListviewItemsStruct
        ' Count 8 matches the array bound of 7 allocated below, which gives slots 0..7.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Count = 8
        ' True at this level, while the Contact leaf list sets it False.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' False here because each entry gets a child list from its initializer; the Contact list
        ' sets True.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        ' A new array discards any child lists built by an earlier call, so calling this again
        ' rebuilds the whole DSMOD branch. This line must come before the initializer calls, which
        ' write into these slots.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item = New Form1.MyListviewItemStruct(7) {}
        ' Each node repeats this pattern: NameText and Switch hold the same word, SyntaxID is 2
        ' for all eight nodes, and Index equals the slot number.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "Computer"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "Computer"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 2%
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        InitializeDSMODComputer()
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "Contact"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).Switch = "Contact"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 2%
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        ' InitializeDSMODContact reaches slot 1 by a fixed path and replaces that node's child
        ' array. Moving Contact to another slot means changing the paths in that function too.
        InitializeDSMODContact()
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).NameText = "Group"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).Switch = "Group"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SyntaxID = 2%
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).Index = 2
        InitializeDSMODGroup()
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).NameText = "OU"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).Switch = "OU"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SyntaxID = 2%
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).Index = 3
        InitializeDSMODOU()
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).NameText = "Server"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).Switch = "Server"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SyntaxID = 2%
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).Index = 4
        InitializeDSMODServer()
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).NameText = "User"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).Switch = "User"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SyntaxID = 2%
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).Index = 5
        InitializeDSMODUser()
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).NameText = "Quota"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).Switch = "Quota"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SyntaxID = 2%
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).Index = 6
        InitializeDSMODQuota()
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).NameText = "Partition"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).Switch = "Partition"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SyntaxID = 2%
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).Index = 7
        ' Partition fills slot 7, the last of the eight, which matches Count = 8.
        InitializeDSMODPartition()
    End Function
End Module
