Option Compare Text

Module DHCP_Server_Scope_Show_Clients


    ''' <summary>
    ''' Fills the Show Clients submenu at path 7/1/2/7/5/0. It indexes into Item(0) of the Scope
    ''' Show level, which must already exist when this runs.
    ''' </summary>
    Function InitializeNetshDHCPServerScopeShowClientsData() As Form1.MyListviewItemsStruct


        '--------------- [ Netsh DHCP Server Scope Show Clients ] SUBMENU --------------
        'We're currently at this Level. Initialize the submenu of this dropdown item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Count = 2
        'Redim the array
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(1)
        'whether to extract the whole branch or just the selected item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        'determine if this dropdown submenu is the end of the branch
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        'Init the selected item so that we can backtrack later
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1 'not yet selected in the App
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh DHCP Server Scope Show Clients"
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems


            ' Replacing the slot with a new struct clears its earlier fields, so this line comes
            ' before the others.
            .Item(0) = New Form1.MyListviewItemStruct
            .Item(0).Index = 0
            .Item(0).NameText = "OutputDetail"
            .Item(0).InputControlType = InputControlTypeEnum.ComboBox
            ' IsRequired is not set for OutputDetail, while the Set submenus mark their first
            ' parameter as required.
            .Item(0).QuoteIfSpace = True
            '===Redim so that we can do ReDim Preserve later if we add/remove an item(s)
            ReDim .Item(0).ComboBoxItems.Item(1)
            ' Count 2 matches the ReDim upper bound of 1.
            .Item(0).ComboBoxItems.Count = 2
            .Item(0).ComboBoxItems.Item(0).NameText = "Default (Show IPAddr, Mask, UID, Lease, DataType)"
            ' Switch "0" is the default listing and "1" the full one. The digits follow the list
            ' positions.
            .Item(0).ComboBoxItems.Item(0).Switch = "0"
            .Item(0).ComboBoxItems.Item(1).NameText = "Show All Information" 'text of the combobox
            .Item(0).ComboBoxItems.Item(1).Switch = "1"
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID starts at 9 here, not 8 as in the Set submenus, and Help follows at 10.
            .Item(0).SyntaxID = 9


            .Item(1) = New Form1.MyListviewItemStruct
            .Item(1).Index = 1
            .Item(1).NameText = "Help"                      'command
            .Item(1).Switch = "/?"                          'switch of /? only
            .Item(1).ExecuteOnDBLClick = True               'when the user double clicks on this item=> run this item immediately
            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True
            .Item(1).SyntaxID = 10

        End With
    End Function


End Module
