' Fills the "Netsh Interface IPv6 Add v6v4Tunnel" node of the shared command tree in place, at
' index path 7, 3, 4, 1, 5. After sizing the array and setting the node flags, it fills six
' entries in index order: three required text boxes, two optional combo boxes and a help entry.
' Their SyntaxID values run from 7 to 12, one per slot.
Option Compare Text
Option Strict Off
Option Explicit On

Module IPv6_IPv6_Add_v6v4Tunnel


    Public Function InitializeNetshInterfaceIPv6IPv6Addv6v4TunnelData() As Form1.MyListviewItemsStruct


        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems. _
            Item(4).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems
            ' Count 6 makes ReDim allocate slots 0 to 5. Because Preserve is not used, this
            ' discards whatever the node held before, so repeated calls rebuild the node rather
            ' than append to it.
            .Count = 6
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 Add v6v4Tunnel"

            With .Item(0)
                .Index = 0
                .NameText = "Interface"
                .Switch = "interface="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                ' The display name "LocalIPv4Addr" and the switch "localaddress=" are stored
                ' separately, so either can change without affecting the other.
                .NameText = "LocalIPv4Addr"
                .Switch = "localaddress="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                ' Here IsRequired comes after ConcatenateTextValueToPrevText, unlike the first
                ' item. The order does not matter, because each line assigns an independent field
                ' of the same item.
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "RemoteIPv4Addr"
                .Switch = "remoteaddress="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            ' NeighborDiscovery and Store leave IsRequired at its default of False, so only the
            ' three text-box parameters are marked required.
            With .Item(3)
                .Index = 3
                .NameText = "NeighborDiscovery"
                .Switch = "neighbordiscovery="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

                ' Each combo entry creates its own New array, so the NeighborDiscovery and Store
                ' lists never share elements, and editing one leaves the other untouched.
                ' ComboBoxItems.Count is then set to 2 to match.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct() {New Form1.MyComboBoxItemStruct, New Form1.MyComboBoxItemStruct}

                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Enable"
                .ComboBoxItems.Item(0).Switch = "enabled"
                .ComboBoxItems.Item(1).NameText = "Disable"
                .ComboBoxItems.Item(1).Switch = "disabled"

                .SyntaxID = 10

            End With

            With .Item(4)
                .Index = 4
                .NameText = "Store"
                .Switch = "store="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

                ' Store reuses the same two choices as elsewhere: "active" for until next boot and
                ' "persistent".
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct() {New Form1.MyComboBoxItemStruct, New Form1.MyComboBoxItemStruct}

                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                .ComboBoxItems.Item(0).Switch = "active"
                .ComboBoxItems.Item(1).NameText = "Persistent"
                .ComboBoxItems.Item(1).Switch = "persistent"

                .SyntaxID = 11

            End With

            ' The help entry takes the last slot, Count - 1 = 5. Its double-click flag and help
            ' colour set it apart from the parameter entries.
            With .Item(5)
                .Index = 5
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 12
            End With
        End With


    End Function
End Module
