' Fills the six-entry parameter list for ReservedIP, the third subcommand of the scope Add list,
' in the shared command tree. It holds two required text boxes for the address and MAC address,
' two optional text boxes for name and comment, a client-type combo box and a help entry. The
' parent list must already be sized, because this code indexes its Item(2), and the ReDim here
' drops any earlier children. SyntaxID values run 8 to 13 in list order.
Option Compare Text

Module DHCP_Server_Scope_Add_ReservedIP

Friend Function InitializeNetshDHCPServerScopeAddReservedIPData() As Form1.MyListviewItemsStruct

    ' Count is a separate field from the Item array, so setting it before the ReDim is not undone;
    ' it must equal the ReDim bound 5 plus one.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Count = 6
    ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5)
    ' At this depth the list is flagged as a branch end with ExtractDataOfSelectedItemOnly False,
    ' where the parent list sets that flag True and leaves IsEndOfBranch unset.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
    ' Unlike the ExcludeRange list, which reads its ParentName from a global string, this list
    ' sets a literal.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh DHCP Server Scope Add ReservedIP"

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0)
        .Index = 0
        .NameText = "ReservedIP"
        .InputControlType = InputControlTypeEnum.TextBox
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 8
    End With

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1)
        .Index = 1
        .NameText = "MACAddress"
        .InputControlType = InputControlTypeEnum.TextBox
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 9
    End With

    ' ClientName and ClientComment omit IsRequired, so the reservation needs only the address and
    ' MAC address entries above.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2)
        .Index = 2
        .NameText = "ClientName"
        .InputControlType = InputControlTypeEnum.TextBox
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 10
    End With

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3)
        .Index = 3
        .NameText = "ClientComment"
        .InputControlType = InputControlTypeEnum.TextBox
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 11
    End With

    ' The combo box maps display names to switch tokens, for example "DHCP and BOOTP" to "both";
    ' its ReDim bound 2 must match Count = 3.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4) 'TypeOfClients
        .Index = 4
        .NameText = "TypeOfClients"
        .InputControlType = InputControlTypeEnum.ComboBox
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
        .SyntaxID = 12
    End With

    ' The help entry sits last at index 5, uses the "/?" switch, runs on double-click and takes
    ' the help colour rather than the group colour.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5)
        .Index = 5
        .NameText = "Help"
        .Switch = "/?"
        .ExecuteOnDBLClick = True
        .PermanentBgColor = globalHelpItemBackgroundColor_
        .IsHelpItem = True
        .SyntaxID = 13
    End With

End Function

End Module
