' Fills the four-entry child list of the node at path 7, 1, 2, 9, 10, one slot after the
' option-definition list, with an All switch, UserName and VendorName value switches and a Help
' switch. The list is marked as a branch end. All, UserName and VendorName each name the other two
' in ExclusiveList, so the three form one group listed against each other, while Help stays
' outside it.
Option Compare Text
Option Strict Off
Option Explicit On
Module DHCP_Server_Server_show_optionvalue
    Function InitializeNetshDHCPServerServerShowOptionValueData() As Form1.MyListviewItemsStruct
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(10)
            ' Bound 3 yields slots 0..3 to match Count = 4, so adding an entry means raising both.
            ReDim .SubListviewItems.Item(3)
            .SubListviewItems.Count = 4
            .SubListviewItems.ExtractDataOfSelectedItemOnly = False
            .SubListviewItems.IsEndOfBranch = True
            .SubListviewItems.CurrentlySelectedItem = -1
            .SubListviewItems.ParentName = "Netsh DHCP Server Show OptionValue"
            With .SubListviewItems.Item(0)
                .NameText = "All"
                .Switch = "all"
                .InputControlType = 2
                .QuoteIfSpace = True
                ' Two hyphen-terminated entries, "vendor=" and "user=", matching the Switch of
                ' item 2 and item 1.
                .ExclusiveList = "vendor=-user=-"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
                .Index = 0
            End With
            With .SubListviewItems.Item(1)
                .NameText = "UserName"
                ' The switch ends in "=" and the entry uses input control type 1, like VendorName.
                ' All uses type 2 and has no "=".
                .Switch = "user="
                .ExclusiveList = "all-vendor=-"
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
                .Index = 1
            End With
            With .SubListviewItems.Item(2)
                .NameText = "VendorName"
                .Switch = "vendor="
                .ExclusiveList = "all-user=-"
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
                .Index = 2
            End With
            With .SubListviewItems.Item(3)
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
                .Index = 3
            End With
        End With
    End Function
End Module
