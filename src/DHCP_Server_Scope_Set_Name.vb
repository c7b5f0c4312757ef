' Fills the child list of slot 1 (2 - 1) under node 7, 1, 2, 7, 4 of the shared
' NetCommandsVirtualListviewTree_ with a required NewName text box followed by a Help item. Its
' layout mirrors the NewComment list in slot 0, and the path down to Item(4) and its item array
' must already exist before this runs. The ReDim comes before the two stores so that slots 0 and 1
' exist when they are written.
Option Compare Text

Module DHCP_Server_Scope_Set_Name

    Function InitializeNetshDHCPServerScopeSetNameData() As Form1.MyListviewItemsStruct

        ' There are two slots, NewName at index 0 and Help at index 1. Count and the ReDim upper
        ' bound 2 - 1 must stay in step if an item is added.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2 - 1).SubListviewItems.Count = 2

        ' ReDim without Preserve drops any items previously stored in this list.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2 - 1).SubListviewItems.Item(2 - 1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2 - 1).SubListviewItems.ExtractDataOfSelectedItemOnly = False

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2 - 1).SubListviewItems.IsEndOfBranch = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2 - 1).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2 - 1).SubListviewItems.ParentName = "Netsh DHCP Server Scope Set Name"


        Dim newname3 As New Form1.MyListviewItemStruct
        With newname3
            .Index = 1 - 1
            .NameText = "NewName"
            .InputControlType = InputControlTypeEnum.TextBox
            ' NewName is the only required item in this list, which is the one difference from the
            ' otherwise matching NewComment list for slot 0.
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2 - 1).SubListviewItems.Item(1 - 1) = newname3


        Dim help2 As New Form1.MyListviewItemStruct
        With help2
            .Index = 2 - 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
        ' Help goes in the final slot, index 1. Because of the ReDim above, writing to a higher
        ' index here would fail.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2 - 1).SubListviewItems.Item(2 - 1) = help2

    End Function

End Module
