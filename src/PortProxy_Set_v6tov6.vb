' Fills the "set v6tov6" node of the shared command tree in place, at path 7 → 3 → 5 → 4 → 3 of
' NetCommandsVirtualListviewTree_, rather than returning a newly built value. The node becomes a
' six-entry leaf: ListenPort, ConnectAddress, ConnectPort, ListenAddress, Protocol defaulting to
' "tcp", and Help. All ancestor arrays on that path must already be dimensioned, because every
' .Item(n) step indexes into one. This function sizes only the last array.
Option Explicit On
Option Strict Off

Module PortProxy_Set_v6tov6

    Function InitializeNetshInterfacePortProxySetv6tov6Data() As Form1.MyListviewItemsStruct
        ' Count 6 has to match the ReDim upper bound 5, which covers slots 0 through 5.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Count = 6
        ' Without Preserve, ReDim swaps in a new array, so a repeated call clears any entry values
        ' and rebuilds the defaults below.
        ReDim Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(5)
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        ' -1 sits before the first slot, leaving nothing selected at the start.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        ' Apart from this text and path index 3, this node is built exactly like the other three
        ' set nodes.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh Interface PortProxy Set v6tov6"

        ' Listenport subswitch
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(0)
            ' Each Index matches the slot it is written to.
            .Index = 0
            .NameText = "ListenPort"
            .Switch = "listenport="
            .InputControlType = 1
            .QuoteIfSpace = True
            ' ListenPort is the single required entry of the six.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' SyntaxID goes from 7 up to 12 in slot order, above the 0–6 command range; for
            ' example, ListenAddress is 10 and Help 12.
            .SyntaxID = 7 '( 0 - 6) reserved for commands; so.....
        End With

        ' Connectaddress
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "ConnectAddress"
            .Switch = "connectaddress="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8 '( 0 - 6) reserved for commands; so.....
        End With

        ' Connectport
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "ConnectPort"
            .Switch = "connectport="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9 '( 0 - 6) reserved for commands; so.....
        End With

        ' Listenaddress
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(3)
            .Index = 3
            .NameText = "ListenAddress"
            .Switch = "listenaddress="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10 '( 0 - 6) reserved for commands; so.....
        End With

        ' Protocol subswitch
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(4)
            .Index = 4
            .NameText = "Protocol"
            .Switch = "protocol="
            ' Only Protocol begins with a value; the other entries keep the defaults from the
            ' ReDim.
            .TextValue = "tcp"
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11 '( 0 - 6) reserved for commands; so.....
        End With

        ' The Help Sub Switch
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(5)
            ' The help entry skips the input, quoting and concatenation settings, setting only
            ' double-click execution and the help flag.
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 12 '( 0 - 6) command level; (7) Sub-Switch Level
        End With
    End Function

End Module
