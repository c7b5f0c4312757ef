' Builds the Netsh Interface IPv6 Set Mobility node of the shared NetCommandsVirtualListviewTree_
' by writing straight into the tree. The one function walks the fixed index path 7, 3, 4, 8 and
' then slot 3. It sets that slot's entry count to five, allocates the entries and sets the node's
' flags, then fills entries 0 to 4 in place through nested With blocks. Three entries are
' two-choice combo boxes, one is a free-text box and the last is a help entry, and each carries a
' display name, a switch text and a SyntaxID.
Option Compare Text
Imports CommandXpress.Form1

Module IPv6_IPv6_Set_Mobility

    ''' <summary>
    ''' Every access starts at NetCommandsVirtualListviewTree_ and indexes through Item arrays, so
    ''' the arrays at levels 7, 3, 4 and 8 must already be allocated and long enough before this
    ''' runs; otherwise the first statement throws NullReferenceException or
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6SetMobilityData() As MyListviewItemsStruct

        '=========================================================================================
        'INTERFACE IPV6 IPv6_Set_Mobility
        'SUB LEVEL
        '=========================================================================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.Count = 5
        ' The Count assignment must come first because the new array's upper bound is read back as
        ' Count - 1: with Count = 5 the array holds elements 0 to 4, one per With .Item block
        ' below. Allocating a new array also drops any entries left by an earlier call.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.Item = New MyListviewItemStruct(NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.Count - 1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        ' -1 falls outside the valid range 0 to 4, so the node starts with no entry selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh Interface IPv6 Set Mobility"
        ' Inside this With, .Item(n) addresses the array just allocated, so an index above 4 here
        ' would throw.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems
            '=====================================================================================
            '====================================INDEX=(0)========================================
            With .Item(0)
                .Index = 0 'no meaning
                .NameText = "Security"
                ' The switch ends in '=' while each combo entry below supplies only a bare value,
                ' so the visible choice Enable is paired with enabled and Disable with disabled.
                .Switch = "security="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Bounds 0 To 1 give exactly two combo entries, which is why Count is 2 on the
                ' next line; adding a choice means widening both together.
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
                .NameText = "BindingCacheLimit"
                .Switch = "bindingcachelimit="
                ' This entry is a text box, so no ComboBoxItems array is allocated for it; only
                ' the combo entries in this node carry a list of choices.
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
                .NameText = "CorrespondentNode"
                .Switch = "correspondentnode="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Same two-choice layout as the Security entry: bounds 0 To 1 with Count 2,
                ' mapping Enable and Disable to enabled and disabled.
                .ComboBoxItems.Item = New MyComboBoxItemStruct(0 To 1) {}
                .ComboBoxItems.Count = 2
                'Combobox item =0(Enable)
                .ComboBoxItems.Item(0).NameText = "Enable"
                .ComboBoxItems.Item(0).Switch = "enabled"
                'Combobox item =1(Disable)
                .ComboBoxItems.Item(1).NameText = "Disable"
                .ComboBoxItems.Item(1).Switch = "disabled"
                'Apply Help
                .SyntaxID = 9
            End With
            '=====================================================================================
            '====================================INDEX=(3)========================================
            With .Item(3)
                .Index = 3 'no meaning
                .NameText = "Store"
                .Switch = "store="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ComboBoxItems.Item = New MyComboBoxItemStruct(0 To 1) {}
                .ComboBoxItems.Count = 2
                'Combobox item =0(Until Next Boot (Active))
                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                ' Here the visible label and the value differ: Until Next Boot (Active) is paired
                ' with active and Persistent with persistent.
                .ComboBoxItems.Item(0).Switch = "active"
                'Combobox item =1(Persistent)
                .ComboBoxItems.Item(1).NameText = "Persistent"
                .ComboBoxItems.Item(1).Switch = "persistent"
                'Apply Help
                .SyntaxID = 10
            End With
            '=====================================================================================
            '====================================INDEX=(4)========================================
            With .Item(4)
                .Index = 4 'no meaning
                .NameText = "Help"
                ' The help entry sets no InputControlType, QuoteIfSpace or
                ' ConcatenateTextValueToPrevText, takes the help background colour instead of the
                ' group colour, and is marked both IsHelpItem and ExecuteOnDBLClick; its SyntaxID
                ' of 11 closes the run 7 to 11 that follows entry order.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                'Apply Help
                .SyntaxID = 11
            End With
            '=====================================================================================
        End With
        '=========================================================================================
    End Function

End Module
