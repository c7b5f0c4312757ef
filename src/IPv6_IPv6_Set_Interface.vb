''' <summary>
''' Fills the shared NetCommandsVirtualListviewTree_ branch at path 7, 3, 4, 8, 2 with the ten
''' parameter rows offered for "Netsh Interface IPv6 Set Interface". Rows without a choice list
''' (interface, MTU, site ID, metric, site prefix length) are mixed with three enable/disable choice
''' rows and a store choice, with a help row last. As in the Set Address and Set Global modules, the
''' branch is edited in place through a With block, so the path down to position 2 must already
''' exist. SyntaxID values run 7 to 16 in row order here, one higher per row.
''' </summary>
Module IPv6_IPv6_Set_Interface


#Region "Netsh_Interface_IPv6_IPv6_Set_Interface"
    'Netsh_Interface_IPv6_IPv6_Set_Interface
    Function InitializeNetshInterfaceIPv6IPv6SetInterfaceData() As Form1.MyListviewItemsStruct

        Dim myItemsStruct As Form1.MyListviewItemsStruct
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(2).SubListviewItems
            .Count = 10
            ' Count 10 gives an upper bound of 9, so slots 0 to 9 hold the rows below and each
            ' row's Index equals its slot.
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 falls outside the 0..9 slot range, so no row starts out selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 Set Interface"

            .Item(0) = New Form1.MyListviewItemStruct
            With .Item(0)
                .Index = 0
                .NameText = "Interface"
                .Switch = "interface="
                .InputControlType = 1
                ' Interface is the only row in this branch with IsRequired set; every other row
                ' keeps the default of its fresh structure.
                .IsRequired = True
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            .Item(1) = New Form1.MyListviewItemStruct
            With .Item(1)
                .Index = 1
                .NameText = "Forwarding"
                .Switch = "forwarding="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Each choice row gets its own two-element array (bounds 0 to 1), so Forwarding,
                ' Advertise and Firewall hold separate lists even though they carry the same
                ' Enable/Disable pair.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2

                ' The shown NameText is "Enable" while the Switch text is "enabled", so display
                ' labels and switch values are kept apart.
                .ComboBoxItems.Item(0).NameText = "Enable"
                .ComboBoxItems.Item(0).Switch = "enabled"

                .ComboBoxItems.Item(1).NameText = "Disable"
                .ComboBoxItems.Item(1).Switch = "disabled"

                .SyntaxID = 8
            End With

            .Item(2) = New Form1.MyListviewItemStruct
            With .Item(2)
                .Index = 2
                .NameText = "Advertise"
                .Switch = "advertise="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Enable"
                .ComboBoxItems.Item(0).Switch = "enabled"

                .ComboBoxItems.Item(1).NameText = "Disable"
                .ComboBoxItems.Item(1).Switch = "disabled"

                .SyntaxID = 9
            End With

            .Item(3) = New Form1.MyListviewItemStruct
            With .Item(3)
                .Index = 3
                .NameText = "MTU"
                .Switch = "mtu="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            .Item(4) = New Form1.MyListviewItemStruct
            With .Item(4)
                .Index = 4
                .NameText = "SiteID"
                .Switch = "siteid="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            .Item(5) = New Form1.MyListviewItemStruct
            With .Item(5)
                .Index = 5
                .NameText = "Metric"
                .Switch = "metric="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With

            .Item(6) = New Form1.MyListviewItemStruct
            With .Item(6)
                .Index = 6
                .NameText = "Firewall"
                .Switch = "firewall="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Enable"
                .ComboBoxItems.Item(0).Switch = "enabled"

                .ComboBoxItems.Item(1).NameText = "Disable"
                .ComboBoxItems.Item(1).Switch = "disabled"

                .SyntaxID = 13
            End With

            .Item(7) = New Form1.MyListviewItemStruct
            With .Item(7)
                .Index = 7
                ' SitePrefixLength comes after Firewall rather than next to SiteID; Index and
                ' SyntaxID follow slot order, not related names.
                .NameText = "SitePrefixLength"
                .Switch = "siteprefixlength="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 14
            End With

            .Item(8) = New Form1.MyListviewItemStruct
            With .Item(8)
                .Index = 8
                .NameText = "Store"
                .Switch = "store="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' The store row is the last parameter row, with the same active/persistent pair as
                ' the other Set modules and bounds 0 to 1 to match Count 2.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                .ComboBoxItems.Item(0).Switch = "active"

                .ComboBoxItems.Item(1).NameText = "Persistent"
                .ComboBoxItems.Item(1).Switch = "persistent"

                .SyntaxID = 15
            End With

            .Item(9) = New Form1.MyListviewItemStruct
            With .Item(9)
                .Index = 9
                .NameText = "Help"
                ' The help row takes the final slot, 9; it sets no InputControlType or quoting
                ' flags and relies on IsHelpItem, ExecuteOnDBLClick and the help colour instead.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 16
            End With
        End With
        Return myItemsStruct
    End Function
#End Region 'Netsh_Interface_IPv6_IPv6_Set_Interface

End Module
