Option Compare Text

Module DHCP_Server_Scope_Show_ClientsV5


    ''' <summary>
    ''' Same layout as Show Clients, but at path 7/1/2/7/5/1. Only the path and ParentName differ,
    ''' so the two can be compared line for line.
    ''' </summary>
    Function InitializeNetshDHCPServerScopeShowClientsV5Data() As Form1.MyListviewItemsStruct


        '--------------- [ Netsh DHCP Server Scope Show ClientsV5 ] SUBMENU --------------
        'We're currently at this Level. Initialize the submenu of this dropdown item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Count = 2
        'Redim the array
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(1)
        'whether to extract the whole branch or just the selected item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        'determine if this dropdown submenu is the end of the branch
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        'Init the selected item so that we can backtrack later
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1 'not yet selected in the App
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh DHCP Server Scope Show ClientsV5"
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems


            ' The new struct wipes this slot, so all fields and the combo list are set after it.
            .Item(0) = New Form1.MyListviewItemStruct
            .Item(0).Index = 0
            .Item(0).NameText = "OutputDetail"
            .Item(0).InputControlType = InputControlTypeEnum.ComboBox
            .Item(0).QuoteIfSpace = True
            '===Redim so that we can do ReDim Preserve later if we add/remove an item(s)
            ReDim .Item(0).ComboBoxItems.Item(1)
            ' ReDim Item(1) gives indices 0 and 1, so Count is 2.
            .Item(0).ComboBoxItems.Count = 2
            .Item(0).ComboBoxItems.Item(0).NameText = "Default (Show IPAddr, Mask, UID, Lease, DataType)"
            ' The switch digit equals the list position of its choice.
            .Item(0).ComboBoxItems.Item(0).Switch = "0"
            .Item(0).ComboBoxItems.Item(1).NameText = "Show All Information" 'text of the combobox
            .Item(0).ComboBoxItems.Item(1).Switch = "1"
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxIDs are 9 and 10, the same as in Show Clients.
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
