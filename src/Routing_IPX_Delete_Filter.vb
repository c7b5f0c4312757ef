' Builds the parameter list for "Netsh routing ipx delete filter" with ten items. It follows the
' add-filter list item for item, except that it has no Log checkbox. The level sets IsEndOfBranch
' and leaves ExtractDataOfSelectedItemOnly False. Each item is set up in a local and stored in its
' slot, with the source and destination groups each reusing one local. Required fields are
' InterfaceName and the Input/Output Mode, and the optional fields take "NAME=" switches.
Option Compare Text
Imports CommandXpress.Form1

Module Routing_IPX_Delete_Filter

    Public Function InitializeNetshRoutingIPXDeleteFilterData() As MyListviewItemsStruct
        ' Without a Log item, PacketType sits in slot 8 and Help in slot 9, so Count is 10 and the
        ' array bound on the next line is 9.
        InitializeNetshRoutingIPXDeleteFilterData.Count = 10
        InitializeNetshRoutingIPXDeleteFilterData.Item = New MyListviewItemStruct(9) {}
        InitializeNetshRoutingIPXDeleteFilterData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPXDeleteFilterData.IsEndOfBranch = True
        InitializeNetshRoutingIPXDeleteFilterData.CurrentlySelectedItem = -1  'Reset
        InitializeNetshRoutingIPXDeleteFilterData.ParentName = "Netsh routing ipx delete filter"
        ' Each variable gets its own instance through As New. FirstGroupItem fills slots 2 to 4
        ' and SecondGroupItem fills slots 5 to 7.
        Dim FirstGroupItem, SecondGroupItem, PacketTypeItem, UnSpecifiedGroupItem, HelpItem, InterfaceNameItem As New MyListviewItemStruct

        With InterfaceNameItem
            .Index = 0
            .NameText = "InterfaceName"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' Only InterfaceName and Mode set IsRequired. All later items leave it at its default.
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        InitializeNetshRoutingIPXDeleteFilterData.Item(0) = InterfaceNameItem

        With UnSpecifiedGroupItem
            .Index = 1
            .NameText = "Mode"
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .IsRequired = True
            ' Count 2 matches the bound 1 of the combo array, which holds the Input and Output
            ' options with their upper-case switch texts.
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
        InitializeNetshRoutingIPXDeleteFilterData.Item(1) = UnSpecifiedGroupItem

        With FirstGroupItem
            .Index = 2
            .NameText = "SourceNetMask"
            .Switch = "SRCNET="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 9
        End With
        InitializeNetshRoutingIPXDeleteFilterData.Item(2) = FirstGroupItem

        ' Storing FirstGroupItem in Item(2) copied it, so these changes do not reach slot 2. Any
        ' field not reassigned still carries over to slots 3 and 4.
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
        InitializeNetshRoutingIPXDeleteFilterData.Item(3) = FirstGroupItem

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
        InitializeNetshRoutingIPXDeleteFilterData.Item(4) = FirstGroupItem

        ' The destination group uses its own variable, so nothing set on the source fields leaks
        ' into slots 5 to 7.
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
        InitializeNetshRoutingIPXDeleteFilterData.Item(5) = SecondGroupItem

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
        InitializeNetshRoutingIPXDeleteFilterData.Item(6) = SecondGroupItem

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
        InitializeNetshRoutingIPXDeleteFilterData.Item(7) = SecondGroupItem

        With PacketTypeItem
            .Index = 8
            .NameText = "PacketType"
            ' PacketType uses the same "=" switch and concatenate flag pattern as the source and
            ' destination fields, but it has the group-1 colour.
            .Switch = "PKTTYPE="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 15
        End With
        InitializeNetshRoutingIPXDeleteFilterData.Item(8) = PacketTypeItem

        With HelpItem
            .Index = 9
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help keeps SyntaxID 18, although the items here run only from 7 to 15.
            .SyntaxID = 18
        End With
        InitializeNetshRoutingIPXDeleteFilterData.Item(9) = HelpItem
    End Function
End Module
