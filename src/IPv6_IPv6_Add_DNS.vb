' Fills the "Netsh Interface IPv6 Add DNS" node of the shared command tree, which it reaches
' through the fixed index path 7, 3, 4, 1, 2 under NetCommandsVirtualListviewTree_. It writes into
' that node in place. It first sizes the item array and sets the node flags, then fills three
' required text-box parameters and a trailing help entry whose SyntaxID values run from 7 to 10.
Option Compare Text
Option Strict Off
Option Explicit On

Module IPv6_IPv6_Add_DNS


    Public Function InitializeNetshInterfaceIPv6IPv6AddDNSData() As Form1.MyListviewItemsStruct

        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems. _
            Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems
            ' Count drives the array bounds: ReDim to Count - 1 gives slots 0 to 3. ReDim without
            ' Preserve drops any earlier items, so each call rebuilds the node and every field not
            ' assigned below keeps its type default.
            .Count = 4
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the valid indices 0 to Count - 1, so no item starts out selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 Add DNS"

            With .Item(0)
                .Index = 0
                .NameText = "Interface"
                .Switch = "interface="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Address"
                .Switch = "address="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Index"
                .Switch = "index="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            ' The help entry stays at the last slot, Count - 1 = 3. It sets no InputControlType or
            ' IsRequired, so both keep the defaults left by the ReDim.
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 10
            End With
        End With


    End Function
End Module
