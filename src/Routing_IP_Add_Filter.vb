' Builds the parameter list for adding a routing IP packet filter, following the syntax in the
' function's comment: interface name, filter type, source and destination addresses and masks,
' protocol, ports, type and code, then help. Interface, filter type, the four address and mask
' fields and protocol are required, while ports, type and code are not. Background colours group
' the items: name and filter type use group 1, addresses and masks use group 2, protocol uses
' group 3, and ports, type and code use group 4. SyntaxID rises by one per item, from 6 to 17.
Option Explicit On
Option Strict On

Module Routing_IP_Add_Filter

    Public Function InitializeNetshRoutingIPAddFilterData() As Form1.MyListviewItemsStruct
        'Netsh>Interface>add filter [name=]<interface> <filtertype= [srcaddr=]<src> [srcmask=]<smask> [dstaddr=]<dst> [dstmask=]<dmask> [proto=]<prot> [srcport=]<0-65535> [dstport=]<0-65535> [type=]<type> [code=]<code>
        Dim Data As Form1.MyListviewItemsStruct
        Dim Index As Integer

        ' Count 12 and ReDim .Item(11) must agree, because upper bound 11 gives indices 0 to 11:
        ' twelve slots, one for each parameter plus help.
        With Data
            .Count = 12
            ReDim .Item(11)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP Add Filter"

            Index = 0
            ' Each With block fills one slot, and its Index field is set to the same number as the
            ' Index variable so the item carries its own position.
            With Data.Item(Index)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            Index = 1
            With Data.Item(Index)
                .Index = 1
                .NameText = "FilterType"
                .Switch = "filtertype="
                ' The filter type is chosen from three fixed entries and does not set
                ' QuoteIfSpace; none of its three tokens contains a space.
                .InputControlType = InputControlTypeEnum.ComboBox
                ' Here the array is sized before Count is set, and both are plain assignments, but
                ' they must agree: upper bound 2 gives three entries.
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                ' Display text and token differ only for Dial-up, which maps to DIAL, while Input
                ' and Output map to their upper-case names.
                .ComboBoxItems.Item(0).NameText = "Dial-up"
                .ComboBoxItems.Item(0).Switch = "DIAL"
                .ComboBoxItems.Item(1).NameText = "Input"
                .ComboBoxItems.Item(1).Switch = "INPUT"
                .ComboBoxItems.Item(2).NameText = "Output"
                .ComboBoxItems.Item(2).Switch = "OUTPUT"
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            Index = 2
            With Data.Item(Index)
                .Index = 2
                .NameText = "SourceAddress"
                .Switch = "srcaddr="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 8
            End With

            Index = 3
            With Data.Item(Index)
                .Index = 3
                .NameText = "SourceMask"
                .Switch = "srcmask="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 9
            End With


            Index = 4
            With Data.Item(Index)
                .Index = 4
                .NameText = "DestinationAddress"
                .Switch = "dstaddr="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 10
            End With

            Index = 5
            With Data.Item(Index)
                .Index = 5
                .NameText = "DestinationMask"
                .Switch = "dstmask="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 11
            End With

            Index = 6
            With Data.Item(Index)
                .Index = 6
                .NameText = "Protocol"
                .Switch = "proto="
                ' This field uses the editable combo type, unlike FilterType's ComboBox, and lists
                ' five protocol tokens (ANY, ICMP, TCP, TCP-EST and UDP), each equal to its
                ' display text except for Any.
                .InputControlType = InputControlTypeEnum.EditableComboBox
                ' Upper bound 4 gives five entries, which matches Count 5.
                ReDim .ComboBoxItems.Item(4)
                .ComboBoxItems.Count = 5
                .ComboBoxItems.Item(0).NameText = "Any"
                .ComboBoxItems.Item(0).Switch = "ANY"
                .ComboBoxItems.Item(1).NameText = "ICMP"
                .ComboBoxItems.Item(1).Switch = "ICMP"
                .ComboBoxItems.Item(2).NameText = "TCP"
                .ComboBoxItems.Item(2).Switch = "TCP"
                .ComboBoxItems.Item(3).NameText = "TCP-EST"
                .ComboBoxItems.Item(3).Switch = "TCP-EST"
                .ComboBoxItems.Item(4).NameText = "UDP"
                .ComboBoxItems.Item(4).Switch = "UDP"
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 12
            End With

            Index = 7
            With Data.Item(Index)
                .Index = 7
                .NameText = "SourcePort"
                ' From here on the fields are optional, because IsRequired is not set for source
                ' port, destination port, type or code.
                .Switch = "srcport="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 13
            End With

            Index = 8
            With Data.Item(Index)
                .Index = 8
                .NameText = "DestinationPort"
                .Switch = "dstport="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 14
            End With

            Index = 9
            With Data.Item(Index)
                .Index = 9
                .NameText = "Type"
                .Switch = "type="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 15
            End With

            Index = 10
            With Data.Item(Index)
                .Index = 10
                .NameText = "Code"
                .Switch = "code="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 16
            End With


            ' Help is the last item: it runs on double-click, is marked as a help item and uses
            ' the shared help colour.
            Index = 11
            With Data.Item(Index)
                .Index = 11
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 17
            End With

        End With

        ' The filled structure is returned to the caller, and this module keeps no state of its
        ' own.
        InitializeNetshRoutingIPAddFilterData = Data

    End Function
End Module
