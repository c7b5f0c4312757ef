Option Compare Text
Imports CommandXpress.Form1
Module IPv6_IPv6_Delete_Address
    ''' <summary>
    ''' Fills the Delete Address parameter list in place. It first sets the list header (count, a
    ''' fresh array, the flags, the selection and the name), then builds four items one at a time
    ''' and stores each into its slot. The path Item(7).Item(3).Item(4).Item(2) must already lead to
    ''' existing lists, and the Delete level must have at least five children, or the first indexing
    ''' here fails.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6DeleteAddressData() As MyListviewItemsStruct
        ' The Delete sub-commands sit at slot 2 of the same parent as Add. This one is child 0,
        ' then DestinationCache 1, DNS 2, Interface 3 and Neighbors 4.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Count = 4
        ' Upper bound 3 gives four slots, 0 to 3, which must agree with Count just above.
        ' Assigning a new array replaces any items left from an earlier run, so it has to come
        ' before the Item(k) assignments below.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item = New MyListviewItemStruct(3) {}
        ' False, so every filled parameter counts, not only a selected one. IsEndOfBranch marks
        ' these parameters as leaves with no deeper list.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' -1 means no parameter row is selected when the list first opens.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ' ParentName spells out the full command for this list. Across the five sibling lists it
        ' differs only in its last word: Address, DestinationCache, DNS, Interface or Neighbors.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh Interface IPv6 Delete Address"

        ' Each item is filled in a local variable and stored into the tree only after all its
        ' fields are set, so each tree slot is assigned once.
        Dim MyListviewItem0 As New MyListviewItemStruct
        With MyListviewItem0
            ' Index must equal the slot this item is stored in below.
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            ' A free text box, so nothing in this item limits what is typed. Store is different:
            ' its value comes only from its two combo entries.
            .InputControlType = InputControlTypeEnum.TextBox

            .QuoteIfSpace = True
            ' Marked required, unlike Store below, which may be left out.
            .IsRequired = True
            ' The switch ends in '=' and the typed text is joined to it. QuoteIfSpace is set so a
            ' name with spaces, such as Local Area Connection, stays one value.
            .ConcatenateTextValueToPrevText = True
            ' Every parameter row in all five lists uses this same group colour variable, and only
            ' the Help rows use another.
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_


            .SyntaxID = 7
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0) = MyListviewItem0

        Dim MyListviewItem1 As New MyListviewItemStruct
        With MyListviewItem1
            ' Same text box, quoting, joining and required flags as Interface. Only the index,
            ' name, switch and SyntaxID change.
            .Index = 1
            .NameText = "IPv6Address"
            .Switch = "address="
            ' The address is typed as free text, and nothing in this item checks its form.
            .InputControlType = InputControlTypeEnum.TextBox

            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True

            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID follows position, not the parameter, counting up from 7. Address is 8 and
            ' Store 9 here, but Store is 8 under Delete Interface, and Help is 10 here but 9 in
            ' the three-item lists.
            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1) = MyListviewItem1

        Dim MyListviewItem2 As New MyListviewItemStruct
        With MyListviewItem2
            .Index = 2
            .NameText = "Store"
            .Switch = "store="
            ' As a ComboBox, this row takes its value from ComboBoxItems below instead of from
            ' typed text.
            .InputControlType = InputControlTypeEnum.ComboBox

            ' QuoteIfSpace is set here as on the text boxes, though neither store value below
            ' contains a space.
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

            ' Upper bound 1 makes two choices, matching Count. The user reads NameText, but the
            ' Switch follows store=, so picking the first gives store=active.
            .ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            ' The combo array must exist before Item(0) and Item(1) are written, or these field
            ' writes would land on an empty reference and fail. That is why the New line comes
            ' first.
            .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
            .ComboBoxItems.Item(0).Switch = "active"

            .ComboBoxItems.Item(1).NameText = "Persistent"
            .ComboBoxItems.Item(1).Switch = "persistent"

            ' Store is the third slot, Index 2, so counting up from 7 gives 9.
            .SyntaxID = 9
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2) = MyListviewItem2

        Dim MyListviewItem3 As New MyListviewItemStruct
        With MyListviewItem3
            .Index = 3
            .NameText = "Help"
            ' Unlike the parameter rows, this switch has no '=', and
            ' ConcatenateTextValueToPrevText, QuoteIfSpace and InputControlType are left at their
            ' defaults.
            .Switch = "/?"
            ' Double-clicking runs /? for help instead of taking a value. It has no input control
            ' and is not marked required.
            .ExecuteOnDBLClick = True
            ' Help rows use their own colour, apart from the parameter rows.
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            ' Every Help row in the five lists sets IsHelpItem and ExecuteOnDBLClick together.
            .IsHelpItem = True
            .SyntaxID = 10
        End With
        ' Help is the last slot, index 3, after every parameter.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3) = (MyListviewItem3)

    End Function
End Module
Module IPv6_IPv6_Delete_DestinationCache
    ''' <summary>
    ''' Fills child 1 of the Delete node with the same header steps as the Address list. The array
    ''' and Count both shrink to three, so the items are indexed 0 to 2, and Help moves from slot 3
    ''' to slot 2.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6DeleteDestinationCacheData() As MyListviewItemsStruct
        ' Three slots (interface, address and help), with no store choice for this sub-command.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Count = 3
        ' Upper bound 2 gives the three slots counted above.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item = New MyListviewItemStruct(2) {}
        ' The three flag settings here (ExtractDataOfSelectedItemOnly False, IsEndOfBranch True,
        ' CurrentlySelectedItem -1) are the same in all five lists. Only Count, the array size and
        ' ParentName vary from list to list.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh Interface IPv6 Delete DestinationCache"

        ' This Interface item matches the one under Delete Address field for field, from its
        ' switch to SyntaxID 7.
        Dim MyListviewItem0 As New MyListviewItemStruct
        With MyListviewItem0
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = InputControlTypeEnum.TextBox

            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0) = MyListviewItem0

        Dim MyListviewItem1 As New MyListviewItemStruct
        With MyListviewItem1
            .Index = 1
            .NameText = "IPv6Address"
            .Switch = "address="
            .InputControlType = InputControlTypeEnum.TextBox

            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True

            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1) = MyListviewItem1

        Dim MyListviewItem2 As New MyListviewItemStruct
        With MyListviewItem2
            ' With no Store row, Help moves up to slot 2, the last of the three.
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Counting from 7, Index 2 gives 9. That is one less than Help under Address, because
            ' this list is one row shorter.
            .SyntaxID = 9
        End With
        ' Slot 2 is the top of the New MyListviewItemStruct(2) array, so any index past 2 here
        ' would be out of range.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2) = (MyListviewItem2)

    End Function
End Module
Module IPv6_IPv6_Delete_DNS
    ''' <summary>
    ''' Fills child 2 of the Delete node in place, with the same header, the same three items and
    ''' the same SyntaxIDs 7, 8 and 9 as the DestinationCache list.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6DeleteDNSData() As MyListviewItemsStruct
        ' Same three-item layout as DestinationCache. Only ParentName and the tree slot, 2,
        ' differ.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Count = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item = New MyListviewItemStruct(2) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh Interface IPv6 Delete DNS"

        Dim MyListviewItem0 As New MyListviewItemStruct
        With MyListviewItem0
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = InputControlTypeEnum.TextBox

            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 7
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0) = MyListviewItem0

        Dim MyListviewItem1 As New MyListviewItemStruct
        With MyListviewItem1
            .Index = 1
            .NameText = "IPv6Address"
            .Switch = "address="
            .InputControlType = InputControlTypeEnum.TextBox

            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True

            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1) = MyListviewItem1

        Dim MyListviewItem2 As New MyListviewItemStruct
        With MyListviewItem2
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
        ' Help closes the list at its last index, which with Count 3 is slot 2.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(2) = (MyListviewItem2)

    End Function
End Module

Module IPv6_IPv6_Delete_Interface
    ''' <summary>
    ''' Fills child 3 of the Delete node. Its middle row is Store, a ComboBox, where the Address,
    ''' DestinationCache and DNS lists have a text box for the address.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6DeleteInterfaceData() As MyListviewItemsStruct
        ' Interface delete takes an interface and an optional store, but no address.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Count = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item = New MyListviewItemStruct(2) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh Interface IPv6 Delete Interface"

        ' Index 0 and SyntaxID 7 go together in every list, so the Interface row is always first.
        Dim MyListviewItem0 As New MyListviewItemStruct
        With MyListviewItem0
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = InputControlTypeEnum.TextBox

            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(0) = MyListviewItem0

        ' Store sits at slot 1 here, right after Interface, so its SyntaxID is 8 and not 9 as
        ' under Delete Address.
        Dim MyListviewItem1 As New MyListviewItemStruct
        With MyListviewItem1
            .Index = 1
            .NameText = "Store"
            .Switch = "store="
            .InputControlType = InputControlTypeEnum.ComboBox

            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

            ' The combo array is made before Item(0) and Item(1) are touched, the same order rule
            ' as in the Address list.
            .ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            ' These are the same two store choices as under Delete Address: the list shows the
            ' label, and the command gets active or persistent.
            .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
            .ComboBoxItems.Item(0).Switch = "active"

            .ComboBoxItems.Item(1).NameText = "Persistent"
            .ComboBoxItems.Item(1).Switch = "persistent"

            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1) = MyListviewItem1

        Dim MyListviewItem2 As New MyListviewItemStruct
        With MyListviewItem2
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help sits at Index 2 here too, so its SyntaxID is 9, as in the other three-slot
            ' lists.
            .SyntaxID = 9
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2) = (MyListviewItem2)

    End Function
End Module

Module IPv6_IPv6_Delete_Neighbors
    ''' <summary>
    ''' Fills child 4, the highest child index used under the Delete node in these modules. Its
    ''' layout matches DestinationCache, except that the address row has no IsRequired setting.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6DeleteNeighborsData() As MyListviewItemsStruct
        ' Three slots, with Neighbors at child 4 of the Delete node.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Count = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item = New MyListviewItemStruct(2) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh Interface IPv6 Delete Neighbors"

        Dim MyListviewItem0 As New MyListviewItemStruct
        With MyListviewItem0
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = InputControlTypeEnum.TextBox
            ' IsRequired comes before QuoteIfSpace here, unlike in the other Interface items. Each
            ' line sets a separate field inside the With block, so the order has no effect.
            .IsRequired = True
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(0) = MyListviewItem0

        ' The address here is not marked required, unlike under Address, DestinationCache and DNS.
        ' The line can then be built with only an interface.
        Dim MyListviewItem1 As New MyListviewItemStruct
        With MyListviewItem1
            .Index = 1
            .NameText = "IPv6Address"
            .Switch = "address="
            .InputControlType = InputControlTypeEnum.TextBox

            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID stays 8 even though this field is optional, because the number follows the
            ' slot, not whether the field is required.
            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(1) = MyListviewItem1

        Dim MyListviewItem2 As New MyListviewItemStruct
        With MyListviewItem2
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
        ' This is the last write in the module. After it, all three slots of child 4 hold items,
        ' matching Count 3.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2) = (MyListviewItem2)

    End Function
End Module
