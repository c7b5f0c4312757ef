Option Strict On

Module DSGET_Server_Declarations

    ''' <summary>
    ''' Names the three DSGET Server sub-command branches and calls each branch's own initializer to
    ''' fill its switches.
    ''' </summary>
    Public Function InitializeDSGETServer() As Form1.MyListviewItemsStruct

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Count = 3
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' This list is not a branch end, because each of its items leads to another switch list.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        ' The ReDim below must come before the three initializer calls. Those calls write into
        ' Item(0) to Item(2) of this list, and a later ReDim would discard what they filled in.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.ParentName = "DSGET Server"

        'Redim the array (Listitems;(MyListviewItemsStruct)[i].Item[i]
        ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2)
        'Create Server Properties Branch
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0)
           .NameText = "Properties"
           .Index = 0
           'Store the Syntax ID for later retrieval of sytnax
           .SyntaxID = 3
        End With
        'INSERT DSGET Server DomainController Switches
        DSGET_Server_DomainController_Declarations.InitializeDSGETServerDomainController()
        'Initialize Server TopObjOwner Branch
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1)
            .NameText = "TopObjOwner"
            .Index = 1
            'Store the Syntax ID for later retrieval of sytnax
            .SyntaxID = 3
        End With
        'INSERT DSGET Server TopObjOwner Switches
        DSGET_Server_topobjowner_Declarations.InitializeDSGETServerTopObjOwner()
        'Initialize Server DirPartitions Branch
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2)
            .NameText = "DirPartitions"
            .Index = 2
            'Store the Syntax ID for later retrieval of sytnax
            .SyntaxID = 3
        End With
        'INSERT DSGET Server DirPartitions Switches
        DSGET_Server_DirPartiton_Declarations.InitializeDSGETServerDirPartitions()
    End Function

End Module
