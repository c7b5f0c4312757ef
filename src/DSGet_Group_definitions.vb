' Builds the mode level under the DSGET Group entry with two slots, Single and Multiple. Each gets
' SyntaxID 3 and an Index equal to its slot, and then the matching initializer builds the switch
' list below it. Both initializers write beneath this list, so the ReDim must run before them.
Option Compare Text

Imports CommandXpress.structures

Module DSGET_Group_Definitions


    '   Name:               InitializeDSGETGroup
    '
    '   Description:        This function fills the DSGET Group branch of the command tree with the
    '                       Single and Multiple modes and initializes the sub branch of each mode.
    '
    '   Parameters:
    '               Inputs:
    '                       N/A
    '
    '               Returns:
    '                       N/A
    '
    Public Function InitializeDSGETGroup() As Form1.MyListviewItemsStruct


        ' Count 2 matches ReDim Item(1), which gives slots 0 and 1.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Count = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = False
        ' -1 lies outside slots 0 and 1, so neither mode starts selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.ParentName = "DSGET Group"
        ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1)


        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "Single"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 3
        ' Runs after slot 0 is named and numbered; the Multiple initializer below likewise follows
        ' the setup of its own slot.
        InitializeDSGETGroupSingle()

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "Multiple"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 3
        InitializeDSGETGroupMultiple()


    End Function
End Module
