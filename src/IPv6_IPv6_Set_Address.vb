''' <summary>
''' Fills one node of the shared NetCommandsVirtualListviewTree_ with the seven parameter rows
''' offered for "Netsh Interface IPv6 Set Address": interface, address, type, two lifetimes, store
''' and a help row. The function works in place through a With block on the nested SubListviewItems
''' list at branch path 7, 3, 4, 8, 0, so every branch on that path must already exist before it
''' runs. Rows with and without a choice list share the same colouring, quoting and concatenation
''' flags, while the help row carries its own colour and a double-click flag.
''' </summary>
Module IPv6_IPv6_Set_Address

#Region "Netsh_Interface_IPv6_IPv6_Set_Address"
    'Netsh_Interface_IPv6_IPv6_Set_Address
    Function InitializeNetshInterfaceIPv6IPv6SetAddressData() As Form1.MyListviewItemsStruct

        Dim myItemsStruct As Form1.MyListviewItemsStruct
        ' The indexes walk down the shared tree; the Set Global and Set Interface modules use the
        ' same path ending in 1 and 2, so this branch sits at position 0 under the same parent.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(0).SubListviewItems
            .Count = 7
            ' ReDim takes the upper bound, so Count 7 gives seven slots numbered 0 to 6, and each
            ' row's Index below matches its slot.
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the 0..6 slot range, so the branch starts with no row marked as
            ' selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 Set Address"

            ' Each slot gets a fresh structure before its fields are set, so any field not
            ' assigned here, such as IsRequired on the later rows, keeps its default value.
            .Item(0) = New Form1.MyListviewItemStruct
            With .Item(0)
                .Index = 0
                .NameText = "Interface"
                .Switch = "interface="
                .InputControlType = 1
                ' Only Interface and IPv6Address set IsRequired; the other five rows leave it at
                ' its default.
                .IsRequired = True
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            .Item(1) = New Form1.MyListviewItemStruct
            With .Item(1)
                .Index = 1
                .NameText = "IPv6Address"
                .Switch = "address="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            .Item(2) = New Form1.MyListviewItemStruct
            With .Item(2)
                .Index = 2
                .NameText = "Type"
                .Switch = "type="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Bound 1 gives two elements, indices 0 and 1, matching the Count of 2 set next;
                ' the choice Switch values carry no "=", unlike the row's own "type=".
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Unicast"
                .ComboBoxItems.Item(0).Switch = "unicast"

                .ComboBoxItems.Item(1).NameText = "Anycast"
                .ComboBoxItems.Item(1).Switch = "anycast"

                .SyntaxID = 9
            End With

            .Item(3) = New Form1.MyListviewItemStruct
            With .Item(3)
                .Index = 3
                .NameText = "ValidLifeTime"
                .Switch = "validlifetime="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            .Item(4) = New Form1.MyListviewItemStruct
            With .Item(4)
                .Index = 4
                .NameText = "PreferredLifeTime"
                .Switch = "preferredlifetime="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            .Item(5) = New Form1.MyListviewItemStruct
            With .Item(5)
                .Index = 5
                .NameText = "Store"
                .Switch = "store="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                .ComboBoxItems.Item(0).Switch = "active"

                .ComboBoxItems.Item(1).NameText = "Persistent"
                .ComboBoxItems.Item(1).Switch = "persistent"

                .SyntaxID = 12
            End With

            .Item(6) = New Form1.MyListviewItemStruct
            With .Item(6)
                .Index = 6
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 13
            End With
        End With
        Return myItemsStruct
    End Function

#End Region 'Netsh_Interface_IPv6_IPv6_Set_Address

End Module
