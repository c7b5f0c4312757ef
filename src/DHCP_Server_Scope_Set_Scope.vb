' Fills the child list of slot 4 (5 - 1) under node 7, 1, 2, 7, 4 of the shared
' NetCommandsVirtualListviewTree_ with a required ScopeAddress text box and a trailing Help item.
' Unlike the other Set lists, the Count and flags here are set before the item array is ReDim'd.
' That order does no harm, because ReDim replaces only the Item array and leaves those fields as
' they were set. The path down to slot 4 of Item(4) must already exist.
Option Compare Text

Module DHCP_Server_Scope_Set_Scope

    Function InitializeNetshDHCPServerScopeSetScopeData() As Form1.MyListviewItemsStruct

        ' Count 2 is set ahead of the ReDim below, which still has to use upper bound 2 - 1 so
        ' that slots 0 and 1 exist for the two stores.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5 - 1).SubListviewItems.Count = 2

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5 - 1).SubListviewItems.ExtractDataOfSelectedItemOnly = False

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5 - 1).SubListviewItems.IsEndOfBranch = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5 - 1).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5 - 1).SubListviewItems.ParentName = "Netsh DHCP Server Scope Set Scope"


        ' ReDim without Preserve has to come before the stores at slots 0 and 1. Otherwise they
        ' would write into whatever array was already there, or fail if no array of that size
        ' exists.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5 - 1).SubListviewItems.Item(2 - 1)


        Dim scopeaddress As New Form1.MyListviewItemStruct
        With scopeaddress
            .Index = 1 - 1
            .NameText = "ScopeAddress"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .QuoteIfSpace = True
            ' ScopeAddress is the only entry in these modules with Flag2 set. Its SyntaxID is 0,
            ' while the first entry of each other Set list uses 8.
            .Flag2 = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 0
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5 - 1).SubListviewItems.Item(1 - 1) = scopeaddress


        Dim help12 As New Form1.MyListviewItemStruct
        With help12
            .Index = 2 - 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 9
        End With
        ' Help takes the last slot, index 1, with the same /? switch and double-click execution as
        ' the other Help entries.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5 - 1).SubListviewItems.Item(2 - 1) = help12

    End Function

End Module
