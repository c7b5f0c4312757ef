Option Compare Text

Module Routing_IP_Set_NonPersitentRoute

    ''' <summary>
    ''' Builds the non persistent route list used by the RTMRoute row. It follows the persistent
    ''' route list's order but has no protocol entry, so the later Indexes and SyntaxIDs sit one
    ''' lower.
    ''' </summary>
    Function InitializeNetshRoutingIPSetNonPersitentRouteData() As Form1.MyListviewItemsStruct
        Dim tListviewItems As Form1.MyListviewItemsStruct
        Dim tListviewItem As Form1.MyListviewItemStruct

        tListviewItems = New Form1.MyListviewItemsStruct
        ' Upper bound 7 gives eight slots with Indexes 0 to 7, matching Count 8.
        ReDim tListviewItems.Item(7)
        tListviewItems.Count = 8
        tListviewItems.ExtractDataOfSelectedItemOnly = False
        tListviewItems.IsEndOfBranch = True
        tListviewItems.CurrentlySelectedItem = -1


        'dest= <IPv4 address, contains exactly 4 octets each separated by a dot> Required. The IPv4 address of a destination network. The modification or deletion applies to the route having this address.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 0
        tListviewItem.NameText = "DestinationAddress"
        tListviewItem.Switch = "dest="
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.ConcatenateTextValueToPrevText = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.IsRequired = True
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_ '<- Use only for valueless required items to make them show with their respecitvely assigned background color(null controls wont give us this benefit unless directed to)
        tListviewItem.SyntaxID = 6
        tListviewItems.Item(0) = tListviewItem

        'mask= < IPv4 network mask, contains exactly 4 octets, each separated by a dot > Required. The IPv4 network mask.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 1
        tListviewItem.NameText = "DestinationMask"
        tListviewItem.Switch = "mask="
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.ConcatenateTextValueToPrevText = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.IsRequired = True
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tListviewItem.SyntaxID = 7
        tListviewItems.Item(1) = tListviewItem

        'name= <interface friendly name> | nameorindex= <interface index> Required. Specifies the interface to which the route applies. If you specify a friendly name, specify a name from the output of the show interface command. If you specify an interface index, specify an index from the output of the show interface command.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 2
        tListviewItem.NameText = "InterfaceName/Index"
        ' This one entry takes either an interface name or its index through nameorindex=. Like
        ' the destination and mask, it is marked required.
        tListviewItem.Switch = "nameorindex="
        tListviewItem.IsRequired = True
        tListviewItem.ConcatenateTextValueToPrevText = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tListviewItem.SyntaxID = 8
        tListviewItems.Item(2) = tListviewItem

        'nhop= <IPv4 address | > Optional. The IPv4 address of the next-hop router. This address must be reachable from the interface specified by name= or nameorindex=.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 3
        tListviewItem.NameText = "NextHop"
        tListviewItem.Switch = "nhop="
        ' As in the persistent route list, next hop sets no QuoteIfSpace.
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.ConcatenateTextValueToPrevText = True
        tListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tListviewItem.SyntaxID = 9
        tListviewItems.Item(3) = tListviewItem

        'preference= < full preference level |  preference value | > Optional. The preference level or preference value for this route. A preference level is an integer from 0 to 65535, or you can use one of the following keywords: low, med, high, or ignore.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 4
        tListviewItem.NameText = "Preference"
        tListviewItem.Switch = "preference="
        ' Free text, so both the number form and the keyword form are taken as typed. No keyword
        ' list is offered.
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.ConcatenateTextValueToPrevText = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tListviewItem.SyntaxID = 10
        tListviewItems.Item(4) = tListviewItem

        'metric= <number> Optional. The metric to assign to this route. The metric is an integer between 1 and 16777215.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 5
        tListviewItem.NameText = "Metric"
        tListviewItem.Switch = "metric="
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.ConcatenateTextValueToPrevText = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tListviewItem.SyntaxID = 11
        tListviewItems.Item(5) = tListviewItem

        'view= <unicast | multicast | both> Optional. The view, specified as a keyword.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 6
        tListviewItem.NameText = "View"
        tListviewItem.Switch = "view="
        tListviewItem.InputControlType = InputControlTypeEnum.ComboBox
        ' Three views with upper bound 2. Keep Count at 3 unless the choices change.
        ReDim tListviewItem.ComboBoxItems.Item(2)
        tListviewItem.ComboBoxItems.Count = 3
        tListviewItem.ComboBoxItems.Item(0).NameText = "Unicast"
        tListviewItem.ComboBoxItems.Item(0).Switch = "unicast"
        tListviewItem.ComboBoxItems.Item(1).NameText = "Multicast"
        tListviewItem.ComboBoxItems.Item(1).Switch = "multicast"
        tListviewItem.ComboBoxItems.Item(2).NameText = "Both"
        tListviewItem.ComboBoxItems.Item(2).Switch = "both"
        tListviewItem.QuoteIfSpace = True
        tListviewItem.ConcatenateTextValueToPrevText = True
        tListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tListviewItem.SyntaxID = 12
        tListviewItems.Item(6) = tListviewItem

        'Help item
        tListviewItem = New Form1.MyListviewItemStruct
        ' Help keeps the last slot, index 7, with IsHelpItem set.
        tListviewItem.Index = 7
        tListviewItem.NameText = "Help"
        tListviewItem.Switch = "/?"
        tListviewItem.ExecuteOnDBLClick = True
        tListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
        tListviewItem.IsHelpItem = True
        tListviewItem.SyntaxID = 13
        tListviewItems.Item(7) = tListviewItem

        InitializeNetshRoutingIPSetNonPersitentRouteData = tListviewItems

    End Function

End Module
