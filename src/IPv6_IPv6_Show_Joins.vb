' Fills the node "Netsh Interface IPv6 Show Joins", which is slot 6 under the shared parent path.
' It writes three entries: an Interface text box, a Level combo box with normal and verbose
' choices, and Help. The node array is redimensioned first, so the With blocks that follow address
' slots 0 to 2, which now exist.
Option Compare Text

Module IPv6_IPv6_Show_Joins
    Function InitializeNetshInterfaceIPv6IPv6ShowJoinsData() As Form1.MyListviewItemsStruct
        ' Count = 3 pairs with ReDim Item(2), which gives slots 0, 1 and 2. ReDim here replaces
        ' the array, so nothing set earlier on this node survives.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).SubListviewItems.Count = 3
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).SubListviewItems.Item(2)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False '2007/10/17
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True        '= "IPv6 IPv6 Show Joins"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = -1 '2007/09/27
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).SubListviewItems.ParentName = "Netsh Interface IPv6 Show Joins"
        ' Interface is free text, so it gets no ComboBoxitems; only combo-box entries fill that
        ' list.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).SubListviewItems.Item(0) 'the subitems of the extending netcommand
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = InputControlTypeEnum.TextBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        ' Level is the same two-choice setup used in the Show Interface node, but here it takes
        ' SyntaxID 8 because it is the second entry.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Level"
            .Switch = "level="
            .InputControlType = InputControlTypeEnum.ComboBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' A two-element choice array is created, indices 0 and 1, and Count is set to 2 to
            ' match its length.
            .ComboBoxitems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxitems.Count = 2
            .ComboBoxitems.Item(0).NameText = "Normal"
            .ComboBoxitems.Item(0).Switch = "normal"
            .ComboBoxitems.Item(1).NameText = "Verbose"
            .ComboBoxitems.Item(1).Switch = "verbose"
            .SyntaxID = 8
        End With
        ' Help takes the last slot and SyntaxID 9, following 7 and 8.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).SubListviewItems.Item(2)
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
