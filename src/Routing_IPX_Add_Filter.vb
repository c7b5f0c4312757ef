' Builds the parameter list for "Netsh routing ipx Add filter". It holds eleven input items rather
' than further menu entries, so the level sets IsEndOfBranch and leaves
' ExtractDataOfSelectedItemOnly False. Each item is set up in a local MyListviewItemStruct and
' then stored in its slot. The source fields share one local, and so do the destination fields,
' with the fields overwritten before each store. PermanentBgColor sorts the items into colour
' groups: group 1 for interface, mode, packet type and log, group 2 for the three source fields,
' group 3 for the three destination fields, and a separate help colour.
Option Compare Text
Imports CommandXpress.Form1

Module Routing_IPX_Add_Filter

    Public Function InitializeNetshRoutingIPXAddFilterData() As MyListviewItemsStruct
        ' Count is set before the array is made here, but it must still equal that array's length:
        ' the bound 10 on the next line gives 11 slots.
        InitializeNetshRoutingIPXAddFilterData.Count = 11
        InitializeNetshRoutingIPXAddFilterData.Item = New MyListviewItemStruct(10) {}
        ' False here, whereas the menu levels above set it True.
        InitializeNetshRoutingIPXAddFilterData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPXAddFilterData.IsEndOfBranch = True
        InitializeNetshRoutingIPXAddFilterData.CurrentlySelectedItem = -1  'Reset
        InitializeNetshRoutingIPXAddFilterData.ParentName = "Netsh routing ipx Add filter"
        ' With As New, each listed variable gets its own instance. Only FirstGroupItem and
        ' SecondGroupItem are reused for more than one slot.
        Dim UnSpecifiedGroupItem, FirstGroupItem, SecondGroupItem, PacketTypeItem, LogItem, HelpItem, InterfaceNameItem As New MyListviewItemStruct

        With InterfaceNameItem
            .Index = 0
            .NameText = "InterfaceName"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' Only InterfaceName and Mode set IsRequired. Every other item leaves it at its
            ' default.
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            ' SyntaxID rises by one per item, from 7 here to 16 on Log, and Help takes 18.
            .SyntaxID = 7
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(0) = InterfaceNameItem

        With UnSpecifiedGroupItem
            .Index = 1
            .NameText = "Mode"
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .IsRequired = True
            ' Count 2 matches the combo array with bound 1. Each option shows its NameText
            ' ("Input", "Output") and carries the upper-case Switch text.
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}
            With .ComboBoxItems.Item(0)
                .NameText = "Input"
                .Switch = "INPUT"
            End With
            With .ComboBoxItems.Item(1)
                .NameText = "Output"
                .Switch = "OUTPUT"
            End With
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(1) = UnSpecifiedGroupItem

        With FirstGroupItem
            .Index = 2
            .NameText = "SourceNetMask"
            ' Every field whose Switch ends in "=" also sets ConcatenateTextValueToPrevText.
            ' InterfaceName and Mode have no Switch at all.
            .Switch = "SRCNET="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 9
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(2) = FirstGroupItem

        ' Reusing FirstGroupItem leaves Item(2) untouched, because storing a value-type variable
        ' in the array copies it. However, every field not reassigned here carries over, so a
        ' field set on only one member of the group would also appear on the members after it.
        With FirstGroupItem
            .Index = 3
            .NameText = "SourceNode"
            .Switch = "SRCNODE="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 10
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(3) = FirstGroupItem

        With FirstGroupItem
            .Index = 4
            .NameText = "SourceSocket"
            .Switch = "SRCSOCKET="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 11
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(4) = FirstGroupItem

        ' SecondGroupItem is a fresh instance, so the destination group starts without any fields
        ' left over from the source group.
        With SecondGroupItem
            .Index = 5
            .NameText = "DestinationNetMask"
            .Switch = "DSTNET="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 12
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(5) = SecondGroupItem

        With SecondGroupItem
            .Index = 6
            .NameText = "DestinationNode"
            .Switch = "DSTNODE="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 13
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(6) = SecondGroupItem

        With SecondGroupItem
            .Index = 7
            .NameText = "DestinationSocket"
            .Switch = "DSTSOCKET="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 14
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(7) = SecondGroupItem

        With PacketTypeItem
            .Index = 8
            .NameText = "PacketType"
            .Switch = "PKTTYPE="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 15
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(8) = PacketTypeItem

        With LogItem
            .Index = 9
            .NameText = "Log"
            .Switch = "LOG"
            ' Log is a CheckBox with Switch "LOG". It sets neither QuoteIfSpace nor
            ' ConcatenateTextValueToPrevText, unlike the text fields.
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 16
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(9) = LogItem

        With HelpItem
            .Index = 10
            .NameText = "Help"
            .Switch = "/?"
            ' Help has no InputControlType. It carries Switch "/?", is marked to execute on double
            ' click, and is flagged IsHelpItem with its own background colour.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 18
        End With
        InitializeNetshRoutingIPXAddFilterData.Item(10) = HelpItem
    End Function
End Module
