' Fills the three-entry child list of the node at path 7, 1, 2, 9, 9 with an All switch, a
' VendorName value switch and a Help switch. IsEndOfBranch is set on this list, unlike the set
' list. All and VendorName each name the other's switch in ExclusiveList, while Help appears in
' neither list.
Option Compare Text
Option Strict Off
Option Explicit On
Module DHCP_Server_Server_show_optiondef
    Function InitializeNetshDHCPServerServerShowOptionDefData() As Form1.MyListviewItemsStruct
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(9)
            ' Bound 2 gives slots 0..2, matching Count = 3. Both must be raised together to add an
            ' entry.
            ReDim .SubListviewItems.Item(2)
            .SubListviewItems.Count = 3
            .SubListviewItems.ExtractDataOfSelectedItemOnly = False
            .SubListviewItems.IsEndOfBranch = True
            .SubListviewItems.CurrentlySelectedItem = -1
            .SubListviewItems.ParentName = "Netsh DHCP Server Show OptionDef"
            With .SubListviewItems.Item(0)
                .NameText = "All"
                .Switch = "all"
                .InputControlType = 2
                .QuoteIfSpace = True
                ' Entries are switch texts, each followed by a hyphen. This single entry is
                ' VendorName's "vendor=" switch, and VendorName's own list holds "all-" in return.
                .ExclusiveList = "vendor=-"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
                .Index = 0
            End With
            With .SubListviewItems.Item(1)
                .NameText = "VendorName"
                .Switch = "vendor="
                .ExclusiveList = "all-"
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
                .Index = 1
            End With
            With .SubListviewItems.Item(2)
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
                .Index = 2
            End With
        End With
    End Function
End Module
