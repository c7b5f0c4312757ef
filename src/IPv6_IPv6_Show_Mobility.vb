' Sets up the node "Netsh Interface IPv6 Show Mobility", which is slot 7 under the shared parent
' path. It has one Store combo box and a Help entry. The array is sized and the node's flags and
' parent name are set before the two slots are written, and it is laid out exactly like the Show
' Global node.
Option Compare Text

Module IPv6_IPv6_Show_Mobility
    Function InitializeNetshInterfaceIPv6IPv6ShowMobilityData() As Form1.MyListviewItemsStruct
        ' Count = 2 agrees with ReDim Item(1), which gives two slots. Raising one without the
        ' other would leave Count out of step with the array length.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).SubListviewItems.Item(1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).SubListviewItems.ExtractDataOfSelectedItemOnly = False '2007/10/17
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).SubListviewItems.IsEndOfBranch = True        '= "IPv6 IPv6 Show Mobility"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).SubListviewItems.CurrentlySelectedItem = -1 '2007/09/27
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).SubListviewItems.ParentName = "Netsh Interface IPv6 Show Mobility"
        ' Store is a combo box, so its selectable values come from the ComboBoxitems list built
        ' below rather than from typed text.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).SubListviewItems.Item(0) 'the subitems of the extending netcommand
            .Index = 0
            .NameText = "Store"
            .Switch = "store="
            .InputControlType = InputControlTypeEnum.ComboBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' Bound 1 creates slots 0 and 1 for the two choices; Count = 2 records that length
            ' alongside the array.
            .ComboBoxitems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxitems.Count = 2
            .ComboBoxitems.Item(0).NameText = "Show information in Stack (Default)"
            .ComboBoxitems.Item(0).Switch = "active"
            .ComboBoxitems.Item(1).NameText = "Show Persistent Information"
            .ComboBoxitems.Item(1).Switch = "persistent"
            .SyntaxID = 7
        End With
        ' Help follows in slot 1 with SyntaxID 8, one past Store's 7.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).SubListviewItems.Item(1)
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
