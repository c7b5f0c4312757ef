' Fills the five-entry parameter list for IPRange, the second subcommand of the scope Add list. It
' holds required start and end address text boxes, a client-type combo box, an optional
' MaxBootPClients text box and a help entry. It shares its layout and SyntaxID values 8 to 12 with
' the ExcludeRange list, but addresses the top-level node by the literal 7 and uses
' InputControlTypeEnum values. The parent list must already hold Item(1), and the ReDim here
' replaces any earlier children.
Option Compare Text


Module DHCP_Server_Scope_Add_iprange

Friend Function InitializeNetshDHCPServerScopeAddIPRangeData() As Form1.MyListviewItemsStruct

    ' Count = 5 must equal the ReDim bound 4 plus one; setting it first is not undone because the
    ' ReDim resizes only the Item array.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Count = 5
    ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(4)
    ' These three flags mark a branch-end list with nothing selected at start; -1 falls outside
    ' the valid indexes 0 to 4.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh DHCP Server Scope Add IPRange"

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0)
        .Index = 0
        .NameText = "StartIPAddress"
        .InputControlType = InputControlTypeEnum.TextBox
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 8
    End With

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1)
        .Index = 1
        .NameText = "EndIPAddress"
        .InputControlType = InputControlTypeEnum.TextBox
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 9
    End With

    ' Each combo entry pairs a display name with its switch token, so picking "BOOTP" gives
    ' "bootp"; the ReDim bound 2 and Count = 3 must agree.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2) 'TypeOfClients
        .Index = 2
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
        .SyntaxID = 10
    End With

    ' No IsRequired here, unlike the two address entries above, so this value may be left empty.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(3)
        .Index = 3
        .NameText = "MaxBootPClients"
        .InputControlType = InputControlTypeEnum.TextBox
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 11
    End With

    ' The help entry uses the "/?" switch, runs on double-click and takes the help background
    ' colour instead of the group colour shared by the parameters.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(4)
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
