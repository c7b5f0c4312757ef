' Fills the ISATAP Set Router form in place, at the tree node reached through indices 7, 3, 4, 5,
' 1 and 0, with four entries: name and interval text fields, a state drop-down with three choices,
' and help. Like the IPv6 Show initializer, it works by writing into
' NetCommandsVirtualListviewTree_, so that path must already be allocated down to the sixth level.
' The Dump and Set State initializers instead return what they build.
Option Compare Text
Option Explicit On

Module IPv6_ISATAP_Set_Router
    Public Function InitializeNetshInterfaceIPv6ISATAPSetRouterData() As Form1.MyListviewItemsStruct
        ' Count is written before the array exists. The two fields are independent, but both
        ' describe four entries, which matches the bound 3 on the next line.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Count = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(3) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' No entry at this level carries IsLeaf or a child initializer call.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh Interface IPv6 ISATAP Set Router"

        ' First Item
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Name"
            .Switch = "name="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        ' Second Item
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1)
            .Index = 1
            ' Unlike the State entry in Set State, this one has no IsRequired flag and does set
            ' QuoteIfSpace.
            .NameText = "State"
            .Switch = "state="
            ' Here and in Set State, InputControlType 4 goes with a ComboBoxItems list, while 1
            ' goes with free-text entries such as Name and Interval.
            .InputControlType = 4
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' Bound 2 gives three combo slots, 0 to 2, in agreement with Count 3. Each choice
            ' pairs a shown label with a switch word, for example Disable with disabled.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "Enable"
            .ComboBoxItems.Item(0).Switch = "enabled"
            .ComboBoxItems.Item(1).NameText = "Disable"
            .ComboBoxItems.Item(1).Switch = "disabled"
            .ComboBoxItems.Item(2).NameText = "Default"
            .ComboBoxItems.Item(2).Switch = "default"
            .SyntaxID = 8
        End With

        ' Third Item
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Interval"
            .Switch = "interval="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID runs 7, 8, 9 and 10 across the four entries, a different value for each
            ' item.
            .SyntaxID = 9
        End With

        ' Help Item
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(3)
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True ' The Help For this sub item will popup
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10
        End With
    End Function
End Module
