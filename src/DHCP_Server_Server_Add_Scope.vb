' Fills the child list of the Scope entry under the DHCP server add node with five items: a
' required scope address, subnet mask and scope name, an optional comment, and a help item. It
' depends on the add-level initializer having sized the parent array. It then sets the list's
' header fields, sizes the item array and fills each slot in order. All four value items share the
' group 1 colour.
Option Compare Text
Option Explicit On
Option Strict On

Module DHCP_Server_Server_Add_Scope

    Public Function InitializeNetshDHCPServerServerAddScopeData() As Form1.MyListviewItemsStruct

        'Set the index.
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1) = netsh
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2) = dhcp node
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0) = Server
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3) = Scope

        'netsh
        '     dhcp
        '             server
        '                     add
        '                             scope
        '                             <ScopeAddress> <SubnetMask> <ScopeName> <ScopeComment>
        '               <Help>

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Count = 5
        ' False like the other leaf lists; the add level sets it True.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Marks a leaf; no item here gets a child list.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh DHCP Server Add Scope"
        ' 0 To 4 gives the five slots that the Count of 5 above declares.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Item(0 To 4)

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "ScopeAddress"
            ' Address and mask are plain text boxes with no format check here. Like every text
            ' item in this list, they are quoted when they hold a space.
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID equals Index plus 6, so the list runs 6 to 10.
            .SyntaxID = 6
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "SubnetMask"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "ScopeName"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' The first three items are required; ScopeComment below does not set IsRequired.
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Item(3)
            .Index = 3
            .NameText = "ScopeComment"
            .QuoteIfSpace = True
            .InputControlType = InputControlTypeEnum.TextBox
            .SyntaxID = 9
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Item(4)
            .Index = 4
            .NameText = "Help"
            ' Help in the last slot uses /?, runs on double-click and takes the shared help colour
            ' rather than group 1.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .SyntaxID = 10
        End With

    End Function

End Module
