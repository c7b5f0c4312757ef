Option Compare Text

Module DHCP_Server_Scope_Set_Superscope


    ''' <summary>
    ''' Fills the Superscope submenu at path 7/1/2/7/4/6. It writes into Item(6) of the Scope Set
    ''' level, so that level must already have been ReDimmed to seven slots.
    ''' </summary>
    Function InitializeNetshDHCPServerScopeSetSuperscopeData() As Form1.MyListviewItemsStruct


        '--------------- [ Netsh DHCP Server Scope Set Superscope ] SUBMENU --------------
        'We're currently at this Level. Initialize the submenu of this dropdown item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Count = 3
        'Redim the array
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Item(2)
        'whether to extract the whole branch or just the selected item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        'determine if this dropdown submenu is the end of the branch
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True
        'Init the selected item so that we can backtrack later
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = -1 'not yet selected in the App
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.ParentName = "Netsh DHCP Server Scope Set Superscope"
        ' Count = 3 above matches the ReDim upper bound of 2. The block below fills exactly
        ' indices 0 to 2.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems


            ' The new struct replaces the whole slot, so every field of this item is set after
            ' this line.
            .Item(0) = New Form1.MyListviewItemStruct
            .Item(0).Index = 0
            .Item(0).NameText = "SuperscopeName"
            .Item(0).InputControlType = InputControlTypeEnum.TextBox
            .Item(0).IsRequired = True
            .Item(0).QuoteIfSpace = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 8


            ' SuperscopeName is item 0 and State is item 1, in the same order as their SyntaxIDs 8
            ' and 9.
            .Item(1) = New Form1.MyListviewItemStruct
            .Item(1).Index = 1
            .Item(1).NameText = "State"
            .Item(1).InputControlType = InputControlTypeEnum.ComboBox
            .Item(1).IsRequired = True
            .Item(1).QuoteIfSpace = True
            '===Redim so that we can do ReDim Preserve later if we add/remove an item(s)
            ReDim .Item(1).ComboBoxItems.Item(1)
            .Item(1).ComboBoxItems.Count = 2
            .Item(1).ComboBoxItems.Item(0).NameText = "Deactivate"
            .Item(1).ComboBoxItems.Item(0).Switch = "0"
            .Item(1).ComboBoxItems.Item(1).NameText = "Activate" 'text of the combobox
            .Item(1).ComboBoxItems.Item(1).Switch = "1"
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 9


            ' Help stays last with the next SyntaxID. Adding a parameter above it means moving
            ' Help to a higher index and renumbering its Index and SyntaxID.
            .Item(2) = New Form1.MyListviewItemStruct
            .Item(2).Index = 2
            .Item(2).NameText = "Help"                      'command
            .Item(2).Switch = "/?"                          'switch of /? only
            .Item(2).ExecuteOnDBLClick = True               'when the user double clicks on this item=> run this item immediately
            .Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(2).IsHelpItem = True
            .Item(2).SyntaxID = 10

        End With
    End Function


End Module
