' Builds the parameter list for the IPSecurity static delete filter command: nine parameter items
' and a trailing help item. FilterList, SourceAddress and DestinationAddress are marked
' IsRequired, while the masks, protocol, ports and Mirrored are optional. Protocol carries its own
' five-entry list, and Mirrored reuses structures.yesNoCombo_. Option Compare Text makes string
' comparisons in this module case-insensitive.
Option Compare Text

Module IPSecurity_Static_Delete_Filter
    Public Function InitializeNetshIPSecurityStaticDeleteFilterData() As Form1.MyListviewItemsStruct
        Dim _Def As New Form1.MyListviewItemsStruct
        _Def.Count = 10
        ' Count = 10 gives an upper bound of 9, one slot for each With block from Item(0) to
        ' Item(9).
        ReDim _Def.Item(_Def.Count - 1)

        _Def.ExtractDataOfSelectedItemOnly = False
        _Def.IsEndOfBranch = True
        _Def.CurrentlySelectedItem = -1 'When data is extracted from this listview, the selected item will be reset to this value
        _Def.ParentName = "Netsh IPSecurity Static Delete Filter"

        With _Def.Item(0)
            ' Index matches each array slot here, but SyntaxID does not follow the slots in this
            ' list.
            .Index = 0
            .NameText = "FilterList"
            .Switch = "filterlist="

            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 7
        End With

        With _Def.Item(1)
            .Index = 1
            .NameText = "SourceAddress"
            .Switch = "srcaddr="

            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 8
        End With

        ' SourceMask in slot 2 gets SyntaxID 11, and DestinationMask in slot 4 gets 12.
        ' DestinationAddress in slot 3 takes 9, and Protocol in slot 5 takes 10. A SyntaxID here
        ' therefore cannot be read as an array position.
        With _Def.Item(2)
            .Index = 2
            .NameText = "SourceMask"
            .Switch = "srcmask="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 11
        End With

        With _Def.Item(3)
            .Index = 3
            .NameText = "DestinationAddress"
            .Switch = "dstaddr="

            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 9
        End With

        With _Def.Item(4)
            .Index = 4
            .NameText = "DestinationMask"
            .Switch = "dstmask="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 12
        End With

        With _Def.Item(5)
            .Index = 5
            .NameText = "Protocol"
            .Switch = "protocol="

            ' Protocol uses InputControlType 5, not the 4 paired with the yes/no lists elsewhere
            ' in this document, and builds its own list below.
            .InputControlType = 5

            'a combobox items
            ReDim .ComboBoxItems.Item(4)
            .ComboBoxItems.Count = 5

            .ComboBoxItems.Item(0).NameText = "Any"
            .ComboBoxItems.Item(0).Switch = "ANY"

            .ComboBoxItems.Item(1).NameText = "ICMP"
            .ComboBoxItems.Item(1).Switch = "ICMP"

            .ComboBoxItems.Item(2).NameText = "TCP"
            .ComboBoxItems.Item(2).Switch = "TCP"

            .ComboBoxItems.Item(3).NameText = "UDP"
            .ComboBoxItems.Item(3).Switch = "UDP"

            .ComboBoxItems.Item(4).NameText = "RAW"
            .ComboBoxItems.Item(4).Switch = "RAW"


            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 10
        End With

        With _Def.Item(6)
            .Index = 6
            ' SourcePort and DestinationPort are optional free values with InputControlType 1, and
            ' nothing here restricts them to numbers.
            .NameText = "SourcePort"
            .Switch = "srcport="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 13
        End With

        With _Def.Item(7)
            .Index = 7
            .NameText = "DestinationPort"
            .Switch = "dstport="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 14
        End With


        With _Def.Item(8)
            .Index = 8
            .NameText = "Mirrored"
            .Switch = "mirrored="

            .InputControlType = 4

            ' Mirrored pairs InputControlType 4 with the shared yes/no list and does not set
            ' QuoteIfSpace.
            .ComboBoxItems = structures.yesNoCombo_
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 15
        End With


        ' The help item takes the last slot, 9. It sets no InputControlType and is marked with
        ' ExecuteOnDBLClick, IsHelpItem and the help background color.
        With _Def.Item(9)
            .Index = 9
            .NameText = "Help"
            .Switch = "/?"

            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True

            .SyntaxID = 16
        End With

        Return _Def
    End Function
End Module
