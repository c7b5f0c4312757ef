''' <summary>
''' Fills the parameter list for the IPv6 add address command, slot 1 of the Add entry's children,
''' with seven entries. After the list header and array are set, six input entries are written in
''' place through their full tree path: required Interface and address text boxes, a Type combo box,
''' two lifetime text boxes and a Store combo box. The Help entry is built in a local and copied
''' into the last slot once the array exists.
''' </summary>
Module IPv6_IPv6_Add_Address

    Function InitializeNetshInterfaceIPv6IPv6AddAddressData() As Form1.MyListviewItemsStruct


        ' The seven-slot array replaces whatever list was here, so it has to come before any entry
        ' below is written; Count matches the array length, unlike the IPv6 menu level with its
        ' gaps.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems
            .Count = 7
            .Item = New Form1.MyListviewItemStruct() {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 Add Address"
        End With

        Dim MyMiscListviewItem As New Form1.MyListviewItemStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' Only Interface and the address entry set IsRequired; every other input here is left
            ' optional.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "LocalIPv6Addr"
            ' The shown name is LocalIPv6Addr, but the value is written after "address=".
            .Switch = "address="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' SyntaxID follows Index plus 7 throughout this list, from 7 for Interface up to 13
            ' for Help, so inserting an entry in the middle means renumbering the ones after it to
            ' keep the pattern.
            .SyntaxID = 8
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Type"
            .Switch = "type="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' The array holds two options and Count is set to match; adding an option needs both a
            ' larger array and a new Count.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct() {Nothing, Nothing}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Unicast"
            .ComboBoxItems.Item(0).Switch = "unicast"
            .ComboBoxItems.Item(1).NameText = "Anycast"
            .ComboBoxItems.Item(1).Switch = "anycast"
            .SyntaxID = 9
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3)
            .Index = 3
            .NameText = "ValidLifeTime"
            .Switch = "validlifetime="

            ' A plain text box with no format or range set here, so the typed text is taken as it
            ' stands.
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4)
            .Index = 4
            .NameText = "PreferredLifeTime"
            .Switch = "preferredlifetime="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11
        End With


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5)
            .Index = 5
            .NameText = "Store"
            .Switch = "store="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' Same two options and labels as the Store entry of the 6over4 tunnel list, but with
            ' SyntaxID 12 here instead of 9.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct() {Nothing, Nothing}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
            .ComboBoxItems.Item(0).Switch = "active"
            .ComboBoxItems.Item(1).NameText = "Persistent"
            .ComboBoxItems.Item(1).Switch = "persistent"

            .SyntaxID = 12
        End With

        With MyMiscListviewItem
            .Index = 6
            .NameText = "Help"
            .Switch = "/?"
            ' Help runs on double-click and is flagged as a help item, and it sets no
            ' InputControlType or ConcatenateTextValueToPrevText.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 13
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems
            ' The local item is stored in slot 6, the last of the seven, which the array allocated
            ' above must already hold.
            .Item(6) = MyMiscListviewItem
        End With


    End Function

End Module
