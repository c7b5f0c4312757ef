''' <summary>
''' Fills the parameter list for the IPv6 add 6over4tunnel command, which sits under slot 0 of the
''' Add entry's children. Three input entries are written in place through their full tree path: a
''' required Interface text box, a required LocalIPv4Addr text box and an optional Store combo box.
''' A Help entry is built in a local and copied into the last slot. The list array must be allocated
''' first, since every later step indexes into it.
''' </summary>
Module IPv6_IPv6_Add_6over4Tunnel

    Function InitializeNetshInterfaceIPv6IPv6Add6over4TunnelData() As Form1.MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems
            .Count = 4
            .Item = New Form1.MyListviewItemStruct() {Nothing, Nothing, Nothing, Nothing}
            ' Unlike the menu levels above, which set this True, this parameter list sets it False
            ' and marks itself as the end of the branch.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 Add 6over4Tunnel"
        End With

        Dim MyMiscListviewItem As New Form1.MyListviewItemStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Interface"
            .Switch = "interface="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' Across this list SyntaxID equals Index plus 7, so Interface at Index 0 gets 7 and
            ' Help at Index 3 gets 10.
            .SyntaxID = 7


        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "LocalIPv4Addr"
            .Switch = "localaddress="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8

        End With


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Store"
            .Switch = "store="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' Each option pairs the label shown with the Switch text used for it; no IsRequired is
            ' set, so Store is the one optional input here.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct() {Nothing, Nothing}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
            .ComboBoxItems.Item(0).Switch = "active"
            .ComboBoxItems.Item(1).NameText = "Persistent"
            .ComboBoxItems.Item(1).Switch = "persistent"

            .SyntaxID = 9


        End With

        With MyMiscListviewItem
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10

        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems
            ' Stored only after the four-slot array exists; writing slot 3 before the allocation
            ' above would be lost or fail.
            .Item(3) = MyMiscListviewItem

        End With

    End Function


End Module
