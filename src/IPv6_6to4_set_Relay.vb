' Sets up the four parameters of the 6to4 set relay command: relay name, a state from a fixed
' list, an interval, and help. The target node is the sibling of the set interface node, and the
' two paths differ only in their last step. As with that node, the tree must already hold every
' array on the path before this runs. The node's Count, its item array and each item's Index are
' set here and must stay in step when a parameter is added or removed.
Option Compare Text
Module IPv6_6to4_set_Relay
    ''' <summary>
    ''' Fills the "6to4 set relay" node in place at path 7/3/4/0/2/1 of
    ''' NetCommandsVirtualListviewTree_, the sibling of the set interface node.
    ''' </summary>
    Function InitializeNetshInterfaceIPv66to4SetRelayData() As Form1.MyListviewItemsStruct

        ' The ReDim sizes Item from Count: 4 gives upper bound 3, indices 0 to 3. Without
        ' Preserve, any earlier items at this node are discarded.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Count = 4
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Count - 1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh Interface IPv6 6to4 Set Relay"


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0)
            ' Unlike the name in the set interface node, this name is not marked required, so the
            ' command can be built without it.
            .Index = 0
            .NameText = "Name"
            .Switch = "name="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7

        End With


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "State"
            .Switch = "state="
            .InputControlType = 4
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' An upper bound of 3 yields four entries, matching Count = 4; adding a combo choice
            ' means raising both numbers.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(3) {}
            .ComboBoxItems.Count = 4
            ' The label and the switch differ in form: choosing Enable writes enabled into the
            ' command, and Disable writes disabled.
            .ComboBoxItems.Item(0).NameText = "Enable"
            .ComboBoxItems.Item(0).Switch = "enabled"
            .ComboBoxItems.Item(1).NameText = "Disable"
            .ComboBoxItems.Item(1).Switch = "disabled"
            .ComboBoxItems.Item(2).NameText = "Automatic"
            .ComboBoxItems.Item(2).Switch = "automatic"
            .ComboBoxItems.Item(3).NameText = "Default"
            .ComboBoxItems.Item(3).Switch = "default"
            .SyntaxID = 8
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Interval"
            .Switch = "interval="
            ' Interval is free text like the name, with no combo list and no browse dialog.
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        ' Help stays the last entry, at the highest index 3; its Index must move if parameters are
        ' inserted before it.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3)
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
