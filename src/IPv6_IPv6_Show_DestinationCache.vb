' Builds the leaf node "Netsh Interface IPv6 Show DestinationCache", which is sibling slot 2 under
' the same parent path that the other Show modules fill. The node gets three entries: an Interface
' text box, an IPv6Address text box and a closing Help entry. Its array, flags and parent name are
' set first, because the With blocks below write into slots that only exist after the ReDim.
Option Compare Text

Module IPv6_IPv6_Show_DestinationCache
    Function InitializeNetshInterfaceIPv6IPv6ShowDestinationCacheData() As Form1.MyListviewItemsStruct
        ' Three entries need ReDim Item(2), giving slots 0, 1 and 2; Count = 3 must match that
        ' length. Adding a parameter means raising both numbers by one.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).SubListviewItems.Count = 3
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).SubListviewItems.Item(2)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False '2007/10/17
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True        '= "IPv6 IPv6 Show DestinationCache"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1 '2007/09/27
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh Interface IPv6 Show DestinationCache"
        ' Interface and IPv6Address share the same text-box settings and differ only in name,
        ' switch text and SyntaxID.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).SubListviewItems.Item(0) 'the subitems of the extending netcommand
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = InputControlTypeEnum.TextBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        ' The switch text is "address=", not the display name, so NameText and Switch are separate
        ' values.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "IPv6Address"
            .Switch = "address="
            .InputControlType = InputControlTypeEnum.TextBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        ' The Help entry takes the last slot. Its SyntaxID of 9 continues the sequence 7, 8 from
        ' the two parameters before it.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
    End Function
End Module
