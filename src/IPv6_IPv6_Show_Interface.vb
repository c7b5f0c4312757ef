' Builds the node "Netsh Interface IPv6 Show Interface", which is slot 5 under the shared parent
' path and has the largest entry list of these Show modules. It writes four entries in order: an
' Interface text box, a Level combo box, a Store combo box and Help. The array size, the branch
' flags and the parent name are set before the slots are filled. Each combo box allocates its own
' choice array, so the two lists do not share storage.
Option Compare Text

Module IPv6_IPv6_Show_Interface
    Function InitializeNetshInterfaceIPv6IPv6ShowInterfaceData() As Form1.MyListviewItemsStruct
        ' Four entries need ReDim Item(3), giving slots 0 to 3, and Count = 4 matches that length.
        ' Both numbers move together when an entry is added.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SubListviewItems.Count = 4
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SubListviewItems.Item(3)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SubListviewItems.ExtractDataOfSelectedItemOnly = False '2007/10/17
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SubListviewItems.IsEndOfBranch = True        '= "IPv6 IPv6 Show Interface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SubListviewItems.CurrentlySelectedItem = -1 '2007/09/27
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SubListviewItems.ParentName = "Netsh Interface IPv6 Show Interface"
        ' The SyntaxID values run 7, 8, 9, 10 across the four entries in slot order.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SubListviewItems.Item(0) 'the subitems of the extending netcommand, 'extending_parameters = 4 total subitems
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = InputControlTypeEnum.TextBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        ' Level offers two choices, "normal" and "verbose", as the switch values, each with a
        ' capitalised display name.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Level"
            .Switch = "level="
            .InputControlType = InputControlTypeEnum.ComboBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' The array is allocated before Item(0) and Item(1) are assigned; writing to them
            ' first would fail on an array that does not yet exist. Bound 1 gives two slots,
            ' matching Count = 2.
            .ComboBoxitems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxitems.Count = 2
            .ComboBoxitems.Item(0).NameText = "Normal"
            .ComboBoxitems.Item(0).Switch = "normal"
            .ComboBoxitems.Item(1).NameText = "Verbose"
            .ComboBoxitems.Item(1).Switch = "verbose"
            .SyntaxID = 8
        End With
        ' Store repeats the same two-choice setup as the Global and Mobility nodes, with "active"
        ' listed first as the default choice.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Store"
            .Switch = "store="
            .InputControlType = InputControlTypeEnum.ComboBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ComboBoxitems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxitems.Count = 2
            .ComboBoxitems.Item(0).NameText = "Show information in Stack (Default)"
            .ComboBoxitems.Item(0).Switch = "active"
            .ComboBoxitems.Item(1).NameText = "Show Persistent Information"
            .ComboBoxitems.Item(1).Switch = "persistent"
            .SyntaxID = 9
        End With
        ' Help sits in the final slot 3, with SyntaxID 10 as the last number in the sequence.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SubListviewItems.Item(3)
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10
        End With
    End Function
End Module
