' Fills in the parameter list of the tree node labelled "Netsh Interface IPv6 Show DNS" inside the
' shared NetCommandsVirtualListviewTree_ structure. It sizes that node's item array, sets its
' flags and parent name, and then writes two entries: a free-text Interface parameter and a Help
' entry. The four parent levels (7, 3, 4, 9) must already be allocated before this runs, because
' every line indexes straight through them.
Option Compare Text

Module IPv6_IPv6_Show_DNS
    Function InitializeNetshInterfaceIPv6IPv6ShowDNSData() As Form1.MyListviewItemsStruct
        ' Count and the ReDim bound are kept in step: Count = 2 with ReDim Item(1) gives slots 0
        ' and 1. ReDim without Preserve discards anything already in the array, so a second call
        ' rebuilds the node from scratch.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).SubListviewItems.Item(1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False '2007/10/17
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True        '= "IPv6 IPv6 Show DNS"
        ' -1 lies outside the valid range 0 to 1, so it cannot name a real entry.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1 '2007/09/27
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh Interface IPv6 Show DNS"
        ' Each entry's .Index is set to its own array slot, so both must change together if
        ' entries are reordered.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).SubListviewItems.Item(0) 'the subitems of the extending netcommand
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = InputControlTypeEnum.TextBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        ' The Help entry sits last, and its SyntaxID carries on the run begun by the parameter (7,
        ' then 8).
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
    End Function
End Module
