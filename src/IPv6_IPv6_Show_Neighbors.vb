' Builds the node "Netsh Interface IPv6 Show Neighbors", which is slot 8 under the shared parent
' path. It has the same three-entry shape as the DestinationCache node: Interface and IPv6Address
' text boxes followed by Help. The array, branch flags and parent name are set first, and then the
' slots are written in index order.
Option Compare Text

Module IPv6_IPv6_Show_Neighbors
    Function InitializeNetshInterfaceIPv6IPv6ShowNeighborsData() As Form1.MyListviewItemsStruct
        ' Three entries mean ReDim Item(2), giving slots 0 to 2, with Count = 3 matching. Both
        ' numbers change together if a parameter is added.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).SubListviewItems.Count = 3
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).SubListviewItems.Item(2)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).SubListviewItems.ExtractDataOfSelectedItemOnly = False '2007/10/17
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).SubListviewItems.IsEndOfBranch = True        '= "IPv6 IPv6 Show Neighbors"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).SubListviewItems.CurrentlySelectedItem = -1 '2007/09/27
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).SubListviewItems.ParentName = "Netsh Interface IPv6 Show Neighbors"
        ' Both text parameters set QuoteIfSpace and ConcatenateTextValueToPrevText to True, like
        ' every other parameter in these Show modules.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).SubListviewItems.Item(0) 'the subitems of the extending netcommand
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = InputControlTypeEnum.TextBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        ' The address= switch is paired with the display name IPv6Address and takes SyntaxID 8.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "IPv6Address"
            .Switch = "address="
            .InputControlType = InputControlTypeEnum.TextBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        ' Help is placed last in slot 2, and its SyntaxID of 9 ends the run 7, 8, 9.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).SubListviewItems.Item(2)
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
