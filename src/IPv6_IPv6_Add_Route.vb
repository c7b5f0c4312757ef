Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' The module holds a single function that writes parameter definitions for one command node into
''' the shared tree, and it keeps no state of its own.
''' </summary>
Module IPv6_IPv6_Add_Route


    ''' <summary>
    ''' Fills the Add Route node in place, at position 4 under the same parent as the other Add
    ''' nodes.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6AddRouteData() As Form1.MyListviewItemsStruct

        ' The nested With resolves the path Item(7), Item(3), Item(4), Item(1), Item(4) once, so
        ' every assignment below writes straight into that shared node's parameter list; each of
        ' those outer arrays must already hold those indexes when this runs, or the access fails
        ' before anything is written.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems. _
            Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems
            ' Ten entries, Item(0) to Item(9). ReDim sizes the array from Count, so adding a
            ' parameter means raising Count first.
            .Count = 10
            ' ReDim without Preserve drops whatever the node held before, so calling the function
            ' again rebuilds all ten entries from new rather than adding to them; a Count of 10
            ' gives bounds 0 to 9.
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the 0 to 9 range of the entries, so no parameter starts out
            ' selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 Add Route"

            With .Item(0)
                ' Each Index is set to the entry's own array position; if entries are reordered or
                ' inserted, these values have to be renumbered so they still equal the position.
                .Index = 0
                .NameText = "Prefix"
                .Switch = "prefix="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                ' Entries 0 to 8 all share the group 1 background color, and only Help at Item(9)
                ' takes a different one.
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Interface"
                .Switch = "interface="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "NextHop"
                ' From NextHop onward, no entry sets IsRequired, so only Prefix and Interface are
                ' required.
                .Switch = "nexthop="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "SitePrefixLength"
                .Switch = "siteprefixlength="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Metric"
                .Switch = "metric="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            With .Item(5)
                .Index = 5
                .NameText = "Publish"
                .Switch = "publish="
                ' Publish and Store are the only entries with ComboBox input; every other
                ' parameter before Help is a TextBox.
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

                ' With three choices, both the array and ComboBoxItems.Count are 3. The shown
                ' labels differ from the written values; for example, "Publish with decreasing
                ' lifetimes" gives "publish=age".
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct() {New Form1.MyComboBoxItemStruct, _
                         New Form1.MyComboBoxItemStruct, New Form1.MyComboBoxItemStruct}
                ' Count is kept by hand beside the array, so adding a choice means growing both
                ' the array literal above and this number together.
                .ComboBoxItems.Count = 3

                .ComboBoxItems.Item(0).NameText = "Publish"
                .ComboBoxItems.Item(0).Switch = "yes"
                .ComboBoxItems.Item(1).NameText = "Publish with decreasing lifetimes"
                .ComboBoxItems.Item(1).Switch = "age"
                .ComboBoxItems.Item(2).NameText = "Dont Publish"
                .ComboBoxItems.Item(2).Switch = "no"

                .SyntaxID = 12

            End With

            With .Item(6)
                .Index = 6
                .NameText = "ValidLifeTime"
                .Switch = "validlifetime="
                ' Nothing in this function limits the lifetime values; ValidLifeTime and
                ' PreferredLifeTime are both plain TextBox entries that take whatever text is
                ' typed.
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 13
            End With

            With .Item(7)
                .Index = 7
                .NameText = "PreferredLifeTime"
                .Switch = "preferredlifetime="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 14
            End With

            With .Item(8)
                .Index = 8
                ' These are the same Store choices as in Add PrefixPolicy, but each list is its
                ' own literal, so a change to one is not picked up by the others.
                .NameText = "Store"
                .Switch = "store="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

                ' Two new structs are created here, and as with Publish, the Count below has to
                ' change together with this literal.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct() {New Form1.MyComboBoxItemStruct, New Form1.MyComboBoxItemStruct}

                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                .ComboBoxItems.Item(0).Switch = "active"
                .ComboBoxItems.Item(1).NameText = "Persistent"
                .ComboBoxItems.Item(1).Switch = "persistent"

                ' SyntaxID runs one per entry in order, from 7 on Prefix to 16 on Help.
                .SyntaxID = 15

            End With
            ' Unlike every other entry, Help sets no InputControlType, QuoteIfSpace or
            ' ConcatenateTextValueToPrevText, so it takes no typed or chosen value.
            With .Item(9)
                .Index = 9
                .NameText = "Help"
                .Switch = "/?"
                ' This is the only entry that sets ExecuteOnDBLClick and IsHelpItem, and its
                ' switch "/?" has no trailing "=".
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 16
            End With
        End With

    End Function
End Module
