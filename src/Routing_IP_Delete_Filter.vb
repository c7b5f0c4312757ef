' Builds the option list for netsh routing ip delete filter, twelve entries ending in a help
' entry. The background colours split the entries into groups: interface name and filter type in
' group 1, source and destination address and mask in group 2, protocol in group 3, and source
' port, destination port, type and code in group 4. Entries 0 through 6 are marked required and 7
' through 10 are not. Two entries offer fixed choice lists, filled here with labels and upper-case
' switch values.
Option Compare Text
Option Strict On
Option Explicit On

Module Routing_IP_Delete_Filter
    Function InitializeNetshRoutingIPDeleteFilterData() As Form1.MyListviewItemsStruct

        Dim Temp As New Form1.MyListviewItemsStruct
        With Temp

            .Count = 12
            ' Count 12 with ReDim to Count - 1 gives slots 0 to 11; the Index values and the
            ' SyntaxID run 6 to 17 both follow that order.
            ReDim .Item(.Count - 1)

            'Do not extract data of selected item only
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
        End With

        With Temp.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6

        End With

        With Temp.Item(1)

            .Index = 1
            .NameText = "FilterType"
            .Switch = "filtertype="
            ' Filter type pairs input type 4 with its own choice list and, like protocol, sets no
            ' QuoteIfSpace, unlike the text entries.
            .InputControlType = 4
            ' Here ReDim comes before Count; the order does not matter as long as upper bound 2
            ' and Count 3 agree, giving three choices.
            ReDim .ComboBoxItems.Item(2)
            .ComboBoxItems.Count = 3
            ' NameText 'Dial-up' pairs with Switch 'DIAL'; the other two choices differ from their
            ' switches only in case.
            .ComboBoxItems.Item(0).NameText = "Dial-up"
            .ComboBoxItems.Item(0).Switch = "DIAL"
            .ComboBoxItems.Item(1).NameText = "Input"
            .ComboBoxItems.Item(1).Switch = "INPUT"
            .ComboBoxItems.Item(2).NameText = "Output"
            .ComboBoxItems.Item(2).Switch = "OUTPUT"
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7

        End With

        With Temp.Item(2)

            ' From here through entry 5, the address and mask pairs all share the group 2
            ' background and are all marked required.
            .Index = 2
            .NameText = "SourceAddress"
            .Switch = "srcaddr="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 8

        End With

        With Temp.Item(3)
            .Index = 3
            .NameText = "SourceMask"
            .Switch = "srcmask="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 9
        End With

        With Temp.Item(4)
            .Index = 4
            .NameText = "DestinationAddress"
            .Switch = "dstaddr="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 10
        End With

        With Temp.Item(5)
            .Index = 5
            .NameText = "DestinationMask"
            .Switch = "dstmask="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 11

        End With

        With Temp.Item(6)

            .Index = 6
            .NameText = "Protocol"
            .Switch = "proto="
            ' Protocol uses input type 5 with its own list, where filter type used 4; upper bound
            ' 4 below matches Count 5, giving five choices.
            .InputControlType = 5
            ReDim .ComboBoxItems.Item(4)
            .ComboBoxItems.Count = 5
            .ComboBoxItems.Item(0).NameText = "Any"
            .ComboBoxItems.Item(0).Switch = "ANY"
            .ComboBoxItems.Item(1).NameText = "ICMP"
            .ComboBoxItems.Item(1).Switch = "ICMP"
            .ComboBoxItems.Item(2).NameText = "TCP"
            .ComboBoxItems.Item(2).Switch = "TCP"
            ' TCP-EST keeps its hyphen in the switch value as well as in the label.
            .ComboBoxItems.Item(3).NameText = "TCP-EST"
            .ComboBoxItems.Item(3).Switch = "TCP-EST"
            .ComboBoxItems.Item(4).NameText = "UDP"
            .ComboBoxItems.Item(4).Switch = "UDP"
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 12
        End With


        With Temp.Item(7)

            ' Entries 7 to 10 share the group 4 background and set no IsRequired, unlike entries 0
            ' to 6.
            .Index = 7
            .NameText = "SourcePort"
            .Switch = "srcport="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_4_BackgroundColoR_
            .SyntaxID = 13

        End With

        With Temp.Item(8)

            .Index = 8
            .NameText = "DestinationPort"
            .Switch = "dstport="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_4_BackgroundColoR_
            .SyntaxID = 14

        End With

        With Temp.Item(9)

            .Index = 9
            .NameText = "Type"
            .Switch = "type="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_4_BackgroundColoR_
            .SyntaxID = 15

        End With

        With Temp.Item(10)

            .Index = 10
            .NameText = "Code"
            .Switch = "code="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_4_BackgroundColoR_
            .SyntaxID = 16

        End With

        With Temp.Item(11)
            ' Help fills the last slot, Index 11, runs on double-click instead of taking a value,
            ' and ends the SyntaxID run at 17.
            .Index = 11
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 17
        End With


        InitializeNetshRoutingIPDeleteFilterData = Temp
    End Function

End Module
