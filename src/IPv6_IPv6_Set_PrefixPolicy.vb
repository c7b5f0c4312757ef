' Builds the Netsh Interface IPv6 Set PrefixPolicy node of the shared
' NetCommandsVirtualListviewTree_ in place, at index path 7, 3, 4, 8 and then slot 4, beside the
' slot 3 node filled by the Set Mobility module. The function sets the node's count to five,
' allocates the entries and sets the node's flags, then fills the entries through nested With
' blocks. The five entries are three required text boxes, one two-choice Store combo box and a
' closing help entry.
Option Compare Text
Imports CommandXpress.Form1

Module IPv6_IPv6_Set_PrefixPolicy

    ''' <summary>
    ''' The Item arrays along the path 7, 3, 4, 8 must already exist with room for these indexes, or
    ''' the first access throws before anything is written.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6SetPrefixPolicyData() As MyListviewItemsStruct

        '=========================================================================================
        'INTERFACE IPV6 IPv6_Set_PrefixPolicy
        'SUB LEVEL
        '=========================================================================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Count = 5
        ' Count is assigned first because the bound here is Count - 1: five entries, indexes 0 to
        ' 4. A repeat call replaces the array and loses the earlier entries.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Item = New MyListviewItemStruct(NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Count - 1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside 0 to 4, so no entry is selected at the start.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh Interface IPv6 Set PrefixPolicy"
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems
            '=====================================================================================
            '====================================INDEX=(0)========================================
            With .Item(0)
                .Index = 0 'no meaning
                .NameText = "Prefix"
                .Switch = "prefix="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Entries 0, 1 and 2 are the only ones in this node marked IsRequired; the Store
                ' combo box and the help entry leave it unset.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                'Apply Help
                .SyntaxID = 7
            End With
            '=====================================================================================
            '====================================INDEX=(1)========================================
            With .Item(1)
                .Index = 1 'no meaning
                .NameText = "Precedence"
                .Switch = "precedence="
                ' Like Prefix, this is a required text box with no ComboBoxItems list.
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                'Apply Help
                .SyntaxID = 8
            End With
            '=====================================================================================
            '====================================INDEX=(2)========================================
            With .Item(2)
                .Index = 2 'no meaning
                .NameText = "Label"
                .Switch = "label="
                ' Label is the third required text box; its SyntaxID of 9 follows its position in
                ' the 7-based run.
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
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
                ' Two combo entries, bounds 0 To 1, match Count 2 on the next line; both must
                ' change together if a choice is added.
                .ComboBoxItems.Item = New MyComboBoxItemStruct(0 To 1) {}
                .ComboBoxItems.Count = 2
                'Combobox item =0(Until Next Boot (Active))
                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                ' Label and value differ: Until Next Boot (Active) pairs with active, and
                ' Persistent with persistent.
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
                ' The help entry carries no input control, quoting, concatenation or IsRequired
                ' setting; it uses the help background colour and SyntaxID 11, ending the 7 to 11
                ' run in entry order.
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
