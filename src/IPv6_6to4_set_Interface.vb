' Sets up the three parameters of the 6to4 set interface command: a required interface name, a
' routing choice from a fixed list, and help. Unlike the leaf builders that fill and return their
' own structure, this one works on the shared NetCommandsVirtualListviewTree_. Because the node is
' reached through fixed indices, every array along that path must already exist with enough
' entries before the call, or the indexing fails. Option Compare Text makes string comparisons in
' the module case-insensitive.
Option Compare Text
Module IPv6_6to4_set_Interface
    ''' <summary>
    ''' Fills the "6to4 set interface" node in place inside NetCommandsVirtualListviewTree_, at the
    ''' fixed path 7/3/4/0/2/0.
    ''' </summary>
    Function InitializeNetshInterfaceIPv66to4SetInterfaceData() As Form1.MyListviewItemsStruct

        ' Count is set first because the ReDim below sizes the array from it: Count 3 gives upper
        ' bound 2, indices 0 to 2. ReDim without Preserve drops any items already at this node, so
        ' a second call rebuilds the node from scratch.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Count = 3
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Count - 1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside the 0 to 2 range of Item, so no parameter starts out selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh Interface IPv6 6to4 Set Interface"


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Name"
            .Switch = "name="
            .InputControlType = 1
            .QuoteIfSpace = True
            ' Name is the only parameter marked required here; routing may be left out.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7

        End With


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Routing"
            .Switch = "routing="
            ' In these builders, type 4 is used only on items that also get a ComboBoxItems list;
            ' type 1 items get none.
            .InputControlType = 4
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' New ...(2) {} gives an upper bound of 2, so three slots, which the Count of 3 on the
            ' next line must match. Each entry pairs the label shown (NameText) with the word
            ' written into the command (Switch); for example, choosing Enable writes enabled.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "Default"
            .ComboBoxItems.Item(0).Switch = "default"
            .ComboBoxItems.Item(1).NameText = "Enable"
            .ComboBoxItems.Item(1).Switch = "enabled"
            .ComboBoxItems.Item(2).NameText = "Disable"
            .ComboBoxItems.Item(2).Switch = "disabled"
            .SyntaxID = 8
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 16
        End With

    End Function

End Module
