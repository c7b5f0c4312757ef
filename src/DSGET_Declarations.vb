' Builds the object-type level of the DSGET branch inside the shared
' ADCommandsVirtualListviewTree_, at Item(1).SubListviewItems.Item(1).SubListviewItems. It sizes
' that list to ten entries. For each slot it sets a display name, a switch equal to that name,
' SyntaxID 2 and an Index equal to the slot, then calls the matching initializer, which builds the
' level below that entry. Each initializer writes through the same global path, so this list must
' be allocated by the ReDim before any of them runs.
Option Compare Text

Imports CommandXpress.structures
Module DSGET_Declarations


    '   Name:               InitializeDSGETData
    '
    '   Description:        This function fills the DSGET branch of the command tree with the supported
    '                       AD object types and initializes the sub branch of each type.
    '
    '   Parameters:
    '               Inputs:
    '                       N/A
    '
    '               Returns:
    '                       N/A
    '
    Public Function InitializeDSGETData() As Form1.MyListviewItemsStruct

        ' Count and the ReDim bound below must agree: an upper bound of 9 gives slots 0 to 9,
        ' which is ten entries, so adding an object type means raising both and filling the new
        ' slot.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Count = 10
        ' True at this level, as on the Group mode level, while the Group Multiple leaf sets this
        ' flag to False.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = False
        ' -1 lies outside the slot range 0 to 9, so the list starts with no entry selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        ' ReDim without Preserve allocates a fresh array, so calling this function again discards
        ' every entry and every sub branch the initializers built below it.
        ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9)

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "Computer"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "Computer"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 2
        ' Index repeats the slot number in every entry of this list; keep the two equal when
        ' reordering or inserting entries.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0

        ' Each slot is named and numbered first and only then handed to its initializer; every
        ' later slot keeps this set-then-initialize order.
        InitializeDSGETcomputer()

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "Contact"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "Contact"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1

        InitializeDSGetContact()

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "Group"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "Group"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2

        ' InitializeDSGETGroup writes beneath Item(2) of this list, so it depends on the ReDim
        ' above having already created that slot.
        InitializeDSGETGroup()

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).NameText = "OU"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).Switch = "OU"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3

        InitializeDSGETOU()

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).NameText = "Server"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).Switch = "Server"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).Index = 4

        InitializeDSGETServer()

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).NameText = "User"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).Switch = "User"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).Index = 5

        InitializeDSGETUser()

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(6).NameText = "Subnet"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(6).Switch = "Subnet"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(6).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(6).Index = 6

        ' The Call keyword is optional here and behaves the same as the plain calls beside it.
        Call InitializeDSGETSubnet()

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(7).NameText = "Site"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(7).Switch = "Site"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(7).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(7).Index = 7

        InitializeDSGETSite()

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).NameText = "Quota"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).Switch = "Quota"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).Index = 8

        InitializeDSGETQuota()

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9).NameText = "Partition"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9).Switch = "Partition"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9).Index = 9

        ' Partition fills slot 9, the ReDim upper bound; a further object type would need the
        ' bound and Count raised first.
        InitializeDSGETPartition()

    End Function


End Module
