Option Compare Text

Module DHCP_Server_Scope_Set_State


    ''' <summary>
    ''' Fills the State submenu under Scope Set in place, at path 7/1/2/7/4/5 of
    ''' NetCommandsVirtualListviewTree_. The Scope Set routine must have sized its level to at least
    ''' six items first, or Item(5) does not exist here.
    ''' </summary>
    Function InitializeNetshDHCPServerScopeSetStateData() As Form1.MyListviewItemsStruct


        '--------------- [ Netsh DHCP Server Scope Set State ] SUBMENU --------------
        'We're currently at this Level. Initialize the submenu of this dropdown item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Count = 2
        'Redim the array
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1)
        'whether to extract the whole branch or just the selected item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        'determine if this dropdown submenu is the end of the branch
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.IsEndOfBranch = True
        'Init the selected item so that we can backtrack later
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.CurrentlySelectedItem = -1 'not yet selected in the App
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.ParentName = "Netsh DHCP Server Scope Set State"
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems


            ' Assigning a new struct replaces everything set on this slot before, so it has to
            ' come before the field assignments and the ComboBoxItems ReDim below.
            .Item(0) = New Form1.MyListviewItemStruct
            .Item(0).Index = 0
            .Item(0).NameText = "Setting"
            .Item(0).InputControlType = InputControlTypeEnum.ComboBox
            .Item(0).IsRequired = True
            .Item(0).QuoteIfSpace = True
            '===Redim so that we can do ReDim Preserve later if we add/remove an item(s)
            ReDim .Item(0).ComboBoxItems.Item(3)
            ' ReDim Item(3) gives indices 0 to 3, so Count is 4. Keep the two in step when a
            ' choice is added or removed.
            .Item(0).ComboBoxItems.Count = 4
            .Item(0).ComboBoxItems.Item(0).NameText = "Deactivate"
            ' Each Switch digit matches its list position, 0 to 3. If the list is reordered, each
            ' digit must move with its own text.
            .Item(0).ComboBoxItems.Item(0).Switch = "0"
            .Item(0).ComboBoxItems.Item(1).NameText = "Activate" 'text of the combobox
            .Item(0).ComboBoxItems.Item(1).Switch = "1"
            .Item(0).ComboBoxItems.Item(2).NameText = "Deactivate and Mark as Switched"
            .Item(0).ComboBoxItems.Item(2).Switch = "2"
            .Item(0).ComboBoxItems.Item(3).NameText = "Activate and Mark as Switched"
            .Item(0).ComboBoxItems.Item(3).Switch = "3"
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID rises with item order, 8 then 9, one above the 7 used by the Scope Set
            ' items.
            .Item(0).SyntaxID = 8


            .Item(1) = New Form1.MyListviewItemStruct
            .Item(1).Index = 1
            .Item(1).NameText = "Help"                      'command
            .Item(1).Switch = "/?"                          'switch of /? only
            .Item(1).ExecuteOnDBLClick = True               'when the user double clicks on this item=> run this item immediately
            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True
            .Item(1).SyntaxID = 9

        End With
    End Function


End Module
