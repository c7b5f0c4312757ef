' Builds the Netsh Interface IPv6 Set Privacy node of the shared NetCommandsVirtualListviewTree_
' in place, at index path 7, 3, 4, 8 and then slot 5, next to the Mobility and PrefixPolicy nodes
' in slots 3 and 4. The function sizes the node to nine entries, allocates them and sets the
' node's flags, then fills indexes 0 to 8 through nested With blocks. Entry 0 is a two-choice
' State combo box and entries 1 to 6 are six free-text boxes. Entry 7 is the Store combo box and
' entry 8 is help.
Option Compare Text
Imports CommandXpress.Form1

Module IPv6_IPv6_Set_Privacy

    ''' <summary>
    ''' The Item arrays along the path 7, 3, 4, 8 must already exist and be long enough, or the
    ''' first access throws NullReferenceException or IndexOutOfRangeException.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6SetPrivacyData() As MyListviewItemsStruct

        '=========================================================================================
        'INTERFACE IPV6 IPv6_Set_Privacy
        'SUB LEVEL
        '=========================================================================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.Count = 9
        ' Count (9) must be set before this allocation because the upper bound is Count - 1,
        ' giving indexes 0 to 8; every With .Item block below must stay within that range, so
        ' adding an entry means raising Count too.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.Item = New MyListviewItemStruct(NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.Count - 1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.IsEndOfBranch = True
        ' -1 is outside 0 to 8, so nothing starts selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.ParentName = "Netsh Interface IPv6 Set Privacy"
        ' Inside this With, .Item(n) refers to the nine-element array just allocated.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems
            '=====================================================================================
            '====================================INDEX=(0)========================================
            With .Item(0)
                .Index = 0 'no meaning
                .NameText = "State"
                ' The switch ends in '=' and the combo entries hold bare values, so Enable pairs
                ' with enabled and Disable with disabled.
                .Switch = "state="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Bounds 0 To 1 make two combo entries, matching Count 2; keep both in step.
                .ComboBoxItems.Item = New MyComboBoxItemStruct(0 To 1) {}
                .ComboBoxItems.Count = 2
                'Combobox item =0(Enable)
                .ComboBoxItems.Item(0).NameText = "Enable"
                .ComboBoxItems.Item(0).Switch = "enabled"
                'Combobox item =1(Disable)
                .ComboBoxItems.Item(1).NameText = "Disable"
                .ComboBoxItems.Item(1).Switch = "disabled"
                'Apply Help
                .SyntaxID = 7
            End With
            '=====================================================================================
            '====================================INDEX=(1)========================================
            With .Item(1)
                .Index = 1 'no meaning
                ' Entries 1 to 6 share one pattern: a text box with its own switch ending in '=',
                ' no ComboBoxItems list and no IsRequired flag, so none of them is marked
                ' mandatory.
                .NameText = "MaxDADAttempts"
                .Switch = "maxdadattempts="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                'Apply Help
                .SyntaxID = 8
            End With
            '=====================================================================================
            '====================================INDEX=(2)========================================
            With .Item(2)
                .Index = 2 'no meaning
                ' MaxValidLifeTime and MaxPreferredLifeTime are separate entries with separate
                ' switches; this code sets no bound or ordering between their values.
                .NameText = "MaxValidLifeTime"
                .Switch = "maxvalidlifetime="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                'Apply Help
                .SyntaxID = 9
            End With
            '=====================================================================================
            '====================================INDEX=(3)========================================
            With .Item(3)
                .Index = 3 'no meaning
                .NameText = "MaxPreferredLifeTime"
                .Switch = "maxpreferredlifetime="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                'Apply Help
                .SyntaxID = 10
            End With
            '=====================================================================================
            '====================================INDEX=(4)========================================
            With .Item(4)
                .Index = 4 'no meaning
                ' SyntaxID rises by one per entry, here 11 at index 4; across the node the run
                ' goes from 7 at index 0 to 15 at index 8.
                .NameText = "RegenerateTime"
                .Switch = "regeneratetime="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                'Apply Help
                .SyntaxID = 11
            End With
            '=====================================================================================
            '====================================INDEX=(5)========================================
            With .Item(5)
                .Index = 5 'no meaning
                ' MaxRandomTime and RandomTime are likewise independent text boxes, and no check
                ' between them is made in this node.
                .NameText = "MaxRandomTime"
                .Switch = "maxrandomtime="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                'Apply Help
                .SyntaxID = 12
            End With
            '=====================================================================================
            '====================================INDEX=(6)========================================
            With .Item(6)
                .Index = 6 'no meaning
                .NameText = "RandomTime"
                .Switch = "randomtime="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                'Apply Help
                .SyntaxID = 13
            End With
            '=====================================================================================
            '====================================INDEX=(7)========================================
            With .Item(7)
                .Index = 7 'no meaning
                .NameText = "Store"
                .Switch = "store="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' The Store entry sits at index 7 here rather than at 3 as in the smaller nodes,
                ' with the same two choices, bounds 0 To 1 and Count 2.
                .ComboBoxItems.Item = New MyComboBoxItemStruct(0 To 1) {}
                .ComboBoxItems.Count = 2
                'Combobox item =0(Until Next Boot (Active))
                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                ' Until Next Boot (Active) pairs with active, and Persistent with persistent.
                .ComboBoxItems.Item(0).Switch = "active"
                'Combobox item =1(Persistent)
                .ComboBoxItems.Item(1).NameText = "Persistent"
                .ComboBoxItems.Item(1).Switch = "persistent"
                'Apply Help
                .SyntaxID = 14
            End With
            '=====================================================================================
            '====================================INDEX=(8)========================================
            With .Item(8)
                .Index = 8 'no meaning
                .NameText = "Help"
                ' The final help entry sets no input control or flags beyond IsHelpItem and
                ' ExecuteOnDBLClick, uses the help background colour, and takes SyntaxID 15, the
                ' last of the run.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                'Apply Help
                .SyntaxID = 15
            End With
            '=====================================================================================
        End With
        '=========================================================================================
    End Function

End Module
