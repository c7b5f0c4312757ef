' Fills the child list of the first entry, slot 0, under node 7, 1, 2, 7, 4 of the shared
' NetCommandsVirtualListviewTree_ with two items: a NewComment text box and a trailing Help item.
' The path down to Item(4) and its item array must already exist, because the code indexes into
' Item(1 - 1) without creating it. The list's fields are set directly on the shared tree. The
' ReDim has to come before the two items are stored, since the stores write into the array it
' creates.
Option Compare Text

Module DHCP_Server_Scope_Set_Comment

    Function InitializeNetshDHCPServerScopeSetCommentData() As Form1.MyListviewItemsStruct

        ' Count 2 matches the ReDim to upper bound 2 - 1, which gives slots 0 and 1.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1 - 1).SubListviewItems.Count = 2

        ' ReDim without Preserve clears any items already held at this slot.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1 - 1).SubListviewItems.Item(2 - 1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1 - 1).SubListviewItems.ExtractDataOfSelectedItemOnly = False

        ' Marked as end of branch because neither item placed here is given a child list of its
        ' own.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1 - 1).SubListviewItems.IsEndOfBranch = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1 - 1).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1 - 1).SubListviewItems.ParentName = "Netsh DHCP Server Scope Set Comment"


        Dim newcomment4 As New Form1.MyListviewItemStruct
        With newcomment4
            .Index = 1 - 1
            .NameText = "NewComment"
            ' NewComment has no Switch and, unlike the NewName entry built for the neighbouring
            ' slot, is not marked IsRequired. QuoteIfSpace is set because the typed text may
            ' contain spaces.
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1 - 1).SubListviewItems.Item(1 - 1) = newcomment4



        Dim help9 As New Form1.MyListviewItemStruct
        With help9
            .Index = 2 - 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
        ' Help takes the last slot, index 1, with switch /? and ExecuteOnDBLClick set, like every
        ' Help entry in these modules.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1 - 1).SubListviewItems.Item(2 - 1) = help9

    End Function

End Module
