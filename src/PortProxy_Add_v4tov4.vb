' Fills the option list for the netsh interface portproxy add v4tov4 command by writing straight
' into the shared NetCommandsVirtualListviewTree_ at child 0 of the
' Item(7).Item(3).Item(5).Item(0) branch. The sibling modules fill children 1 to 3 of that same
' branch. The list holds six entries: listen port, connect address, connect port, listen address,
' protocol and help. Their SyntaxID values run from 7 to 12 in array order.
Option Compare Text

Module PortProxy_Add_v4tov4
    Function InitializeNetshInterfacePortProxyAddv4tov4Data() As Form1.MyListviewItemsStruct
        ' Count drives the ReDim below, so it must match the number of With blocks; with 6 the
        ' upper bound is 6 - 1 = 5, giving slots 0 to 5.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Count = 6
        ' ReDim without Preserve replaces the array, so running this again discards any values
        ' previously held by these entries.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Count - 1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' -1 is outside the 0..5 slot range, so the list starts with nothing selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh Interface PortProxy Add v4tov4"

        'INDEX  0
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0)
            ' Each Index is kept equal to its array slot, so reordering entries means updating
            ' both.
            .Index = 0
            .NameText = "ListenPort"
            .Switch = "listenport="
            .InputControlType = 1 'ENABLED TEXTBOX
            .QuoteIfSpace = True
            ' ListenPort is the only entry in this list flagged as required.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        'INDEX 1
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "ConnectAddress"
            .Switch = "connectaddress="
            .InputControlType = 1 'ENABLED TEXTBOX
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        'INDEX 2
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "ConnectPort"
            .Switch = "connectport="
            .InputControlType = 1 'ENABLED TEXTBOX
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        'INDEX 3
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3)
            .Index = 3
            .NameText = "ListenAddress"
            .Switch = "listenaddress="
            .InputControlType = 1 'ENABLED TEXTBOX
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With

        'INDEX 4
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4)
            .Index = 4
            .NameText = "Protocol"
            .Switch = "protocol="
            ' Protocol is the only entry given a starting TextValue here, so "tcp" is pre-filled
            ' while the other inputs have none set.
            .TextValue = "tcp"
            .InputControlType = 1 'ENABLED TEXTBOX
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11
        End With

        'INDEX 5
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(5)
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            ' Unlike the five parameter entries, the help entry sets no InputControlType or
            ' QuoteIfSpace. It is marked to run on double-click with the "/?" switch instead of
            ' taking typed input.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 12
        End With

        'Netsh Interface PortProxy Add v4tov4

    End Function
End Module
