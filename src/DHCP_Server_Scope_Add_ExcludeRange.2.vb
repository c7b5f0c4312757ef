' Fills the five-entry parameter list for the ExcludeRange entry that the scope Add initializer
' creates: two required address text boxes, a client-type combo box, an optional text box and a
' help entry. It must run after that caller has sized the parent list, since it indexes that
' list's Item(0). Its ReDim replaces the child array wholesale. SyntaxID values run from 8 to 12
' in list order.
Option Compare Text


Module DHCP_Server_Scope_Add_ExcludeRange


Friend Function InitializeNetshDHCPServerScopeAddExcludeRangeData() As Form1.MyListviewItemsStruct

    ' The top-level index is read from NetCommandsDHCPServerTreeViewIndex_ instead of the literal
    ' 7 the caller uses; both must name the same node or this list lands under another branch.
    ' Setting Count before the ReDim is not undone, because the ReDim resizes only the Item array.
    NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Count = 5
    ' Upper bound 4 yields five slots, indexes 0 to 4, which must stay in step with Count = 5.
    ReDim NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4)
    ' This flag and IsEndOfBranch contrast with the parent subcommand list, which sets
    ' ExtractDataOfSelectedItemOnly True and leaves IsEndOfBranch unset.
    NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
    NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
    NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
    NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ParentName = GlobalDHCPServerScopeAddExcludeRangeString_

    With NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0)
        .Index = 0
        .NameText = "StartIPAddress"
        .InputControlType = InputControlType_e_.TextBox_e
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 8
    End With

    With NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1)
        .Index = 1
        .NameText = "EndIPAddress"
        .InputControlType = InputControlType_e_.TextBox_e
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 9
    End With

    With NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2) 'TypeOfClients
        .Index = 2
        .NameText = "TypeOfClients"
        ' Each combo entry pairs a display name with the switch token it stands for, so "DHCP and
        ' BOOTP" maps to "both"; the ReDim bound 2 and Count = 3 must agree.
        .InputControlType = InputControlType_e_.ComboBoxWithSwData_e
        .QuoteIfSpace = True
        ReDim .ComboBoxItems.Item(2)
        .ComboBoxItems.Count = 3
        .ComboBoxItems.Item(0).NameText = "DHCP"
        .ComboBoxItems.Item(0).Switch = "dhcp"
        .ComboBoxItems.Item(1).NameText = "BOOTP"
        .ComboBoxItems.Item(1).Switch = "bootp"
        .ComboBoxItems.Item(2).NameText = "DHCP and BOOTP"
        .ComboBoxItems.Item(2).Switch = "both"
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 10
    End With

    ' Unlike the two addresses, MaxBootPClients leaves IsRequired unset, so it is optional.
    With NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3)
        .Index = 3
        .NameText = "MaxBootPClients"
        .InputControlType = InputControlType_e_.TextBox_e
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 11
    End With

    ' The help entry carries the "/?" switch, runs on double-click and takes the help background
    ' colour instead of the group colour the parameters share.
    With NetCommandsVirtualListviewTree_.Item(NetCommandsDHCPServerTreeViewIndex_).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4)
        .Index = 4
        .NameText = "Help"
        .Switch = "/?"
        .ExecuteOnDBLClick = True
        .PermanentBgColor = globalHelpItemBackgroundColor_
        .IsHelpItem = True
        .SyntaxID = 12
    End With

End Function

End Module
