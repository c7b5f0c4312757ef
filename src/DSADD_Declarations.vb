' Builds the DSADD object-type level of the shared ADCommandsVirtualListviewTree_ at Item(1),
' Item(0): a six-entry list of Computer, Contact, Group, OU, Quota and User. For each slot, the
' name, switch, SyntaxID and Index are written first, and then that slot's initializer runs. Each
' initializer fills that slot's SubListViewitems directly in the shared tree, so the slot order
' here must agree with the path each initializer uses.
Option Explicit On
Option Strict On
Option Compare Text

Imports CommandXpress.Form1
Imports CommandXpress.structures
Imports CommandXpress.ADCommandsDeclarationsModule


Module DSADD_Declarations
    ''' <summary>
    ''' The six initializers' return values are ignored; their results reach callers through the
    ''' shared tree.
    ''' </summary>
    Public Function InitializeDSADDData() As MyListviewItemsStruct

        Dim temp As New MyListviewItemsStruct

        ' Count 6 matches the array with upper bound 5 allocated below, so a new object type needs
        ' both raised.
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Count = 6
        ' This level is a branch (IsEndOfBranch False) with this flag True. The Contact parameter
        ' list sets both flags the other way.
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.IsEndOfBranch = False
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.CurrentlySelectedItem = -1

        ' The array must exist before the element fields below are written. It also replaces any
        ' earlier array, so rerunning this discards every child list built before.
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item = New MyListviewItemStruct(5) {}

        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(0).NameText = "Computer"
        ' Each switch is the object-type word itself, the same as its display name, and all six
        ' entries share SyntaxID 2.
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(0).Switch = "Computer"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(0).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(0).Index = 0
        InitializeDSADDComputer()

        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).NameText = "Contact"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).Switch = "Contact"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).Index = 1
        ' Runs after slot 1 is named and relies on that array element existing, because it writes
        ' into Item(1).SubListViewitems.
        InitializeDSADDContact()

        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(2).NameText = "Group"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(2).Switch = "Group"
        ' SubListviewItems differs from the other lines only in letter case, and Visual Basic
        ' names ignore case, so this is the same member.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(2).Index = 2
        InitializeDSADDGroup()

        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(3).NameText = "OU"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(3).Switch = "OU"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(3).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(3).Index = 3
        InitializeDSADDOU()

        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(4).NameText = "Quota"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(4).Switch = "Quota"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(4).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(4).Index = 4
        InitializeDSADDQuota()

        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(5).NameText = "User"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(5).Switch = "User"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(5).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(5).Index = 5
        InitializeDSADDUser()

    End Function
End Module
