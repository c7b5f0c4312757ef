' Fills the child list of one fixed node in the shared NetCommandsVirtualListviewTree_ with the
' four Netsh IPv6 6to4 Show entries: Interface, Relay, Routing and State. Each entry gets a
' display name, a command keyword, its position as Index and a double-click flag. Only Interface
' is left without IsLeaf, because InitializeNetshInterfaceIPv66to4ShowInterfaceData then fills its
' own option list one level deeper under the same path.
Option Compare Text
Option Explicit On
Option Strict On

Module IPv6_6to4_Show

    Public Function InitializeNetshInterfaceIPv66to4ShowData() As Form1.MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems
            ' ReDim without Preserve recreates all four slots, indices 0 to 3, so it must come
            ' before any step that writes beneath them.
            ReDim .Item(3)
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside the valid 0 to 3 range, so no entry starts selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPv6 6to4 Show"
            '-----------------------------------------------------------------------------
            With .Item(0)
                .NameText = "Interface"
                .Switch = "interface"
                .SyntaxID = 6
                .Index = 0
                .ExecuteOnDBLClick = True
            End With
            Call InitializeNetshInterfaceIPv66to4ShowInterfaceData()
            '-----------------------------------------------------------------------------
            With .Item(1)
                .NameText = "Relay"
                .Switch = "relay"
                .SyntaxID = 6
                .Index = 1
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
            '----------------------------------------------------------------------
            With .Item(2)
                .NameText = "Routing"
                .Switch = "routing"
                .SyntaxID = 6
                .Index = 2
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
            '----------------------------------------------------------------------
            With .Item(3)
                .NameText = "State"
                .Switch = "state"
                .SyntaxID = 6
                .Index = 3
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
        End With

    End Function

End Module
