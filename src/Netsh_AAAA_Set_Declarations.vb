' Creates the single Config entry under the AAAA Set branch at tree path 7/0/1, then has
' InitializeNetshAAAASetConfigData fill its parameter rows, so the array and entry made here must
' exist before that call.
Option Compare Text
Option Strict On
Option Explicit On
Module Netsh_AAAA_Set_Declarations

    Public Function InitializeNetshAAAASetData() As Form1.MyListviewItemsStruct
        'AAAA Set Subfolders
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(0) {}
        ' Count 1 matches the one-slot array just allocated.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Count = 1
        ' This level is a menu of subcommands, so it is the reverse of the Config rows beneath,
        ' which set ExtractDataOfSelectedItemOnly False and IsEndOfBranch True.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1


        'Netsh AAAA Set (Level 3)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "Config"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "Config"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0

        ' This call must follow the creation of the Config entry, since the routine it calls
        ' writes into Item(0) of this array.
        Call InitializeNetshAAAASetConfigData()

    End Function

End Module
