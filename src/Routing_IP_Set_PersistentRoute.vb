Option Compare Text

Module Routing_IP_Set_PersistentRoute

    ''' <summary>
    ''' Builds the persistent route list. Destination, mask and interface are required and use the
    ''' group 1 colour. Next hop, protocol, preference, metric and view are optional and use the
    ''' group 2 colour. Help comes last.
    ''' </summary>
    Function InitializeNetshRoutingIPSetPersistentRouteData() As Form1.MyListviewItemsStruct
        Dim tListviewItems As Form1.MyListviewItemsStruct
        Dim tListviewItem As Form1.MyListviewItemStruct

        tListviewItems = New Form1.MyListviewItemsStruct
        ' Upper bound 8 gives nine slots with Indexes 0 to 8. Count must stay 9, and each item
        ' must land in the slot that matches its Index.
        ReDim tListviewItems.Item(8)
        tListviewItems.Count = 9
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
        tListviewItem.NameText = "InterfaceName"
        ' This list names the interface with name= only. The nameorindex= form from the comment
        ' above is used by the non persistent route list instead.
        tListviewItem.Switch = "name="
        tListviewItem.ConcatenateTextValueToPrevText = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True
        tListviewItem.IsRequired = True
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tListviewItem.SyntaxID = 8
        tListviewItems.Item(2) = tListviewItem

        'nhop= <IPv4 address | > Optional. The IPv4 address of the next-hop router. This address must be reachable from the interface specified by name= or nameorindex=.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 3
        tListviewItem.NameText = "NextHop"
        tListviewItem.Switch = "nhop="
        ' Next hop is the only text entry in this list that sets no QuoteIfSpace.
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.ConcatenateTextValueToPrevText = True
        tListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tListviewItem.SyntaxID = 9
        tListviewItems.Item(3) = tListviewItem

        'proto= <protocol name | protocol value | > Optional. The protocol that installed the route. Valid values are integers from 0 to 255, or you can use one of the following keywords: other, local, netmgmt, icmp, egp, ggp, hello, rip, is-is, es-is, cisco, bbn, ospf, bgp, idpr, eigrp, dvmrp, rpl, dhcp, nondod, static, land, or invalid.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 4
        tListviewItem.NameText = "Protocol"
        tListviewItem.Switch = "proto="
        ' Of the keywords above, only static and nondod are offered. No numeric protocol value is
        ' among the choices.
        tListviewItem.InputControlType = InputControlTypeEnum.ComboBox
        ' Upper bound 1 gives two choices, so ComboBoxItems.Count is 2. NameText is the shown
        ' label and Switch is the keyword.
        ReDim tListviewItem.ComboBoxItems.Item(1)
        tListviewItem.ComboBoxItems.Count = 2
        tListviewItem.ComboBoxItems.Item(0).NameText = "Static"
        tListviewItem.ComboBoxItems.Item(0).Switch = "static"
        tListviewItem.ComboBoxItems.Item(1).NameText = "Do not trigger demand-dial connection"
        tListviewItem.ComboBoxItems.Item(1).Switch = "nondod"
        tListviewItem.ConcatenateTextValueToPrevText = True
        tListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tListviewItem.SyntaxID = 10
        tListviewItems.Item(4) = tListviewItem

        'preference= < full preference level |  preference value | > Optional. The preference level or preference value for this route. A preference level is an integer from 0 to 65535, or you can use one of the following keywords: low, med, high, or ignore.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 5
        tListviewItem.NameText = "Preference"
        tListviewItem.Switch = "preference="
        ' Free text, so both the number form and the keyword form can be typed. No keyword list is
        ' offered here.
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.ConcatenateTextValueToPrevText = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tListviewItem.SyntaxID = 11
        tListviewItems.Item(5) = tListviewItem

        'metric= <number> Optional. The metric to assign to this route. The metric is an integer between 1 and 16777215.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 6
        tListviewItem.NameText = "Metric"
        tListviewItem.Switch = "metric="
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.ConcatenateTextValueToPrevText = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tListviewItem.SyntaxID = 12
        tListviewItems.Item(6) = tListviewItem

        'view= <unicast | multicast | both> Optional. The view, specified as a keyword.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 7
        tListviewItem.NameText = "View"
        tListviewItem.Switch = "view="
        tListviewItem.InputControlType = InputControlTypeEnum.ComboBox
        ' Upper bound 2 for three views, matching Count 3 set two lines below.
        ReDim tListviewItem.ComboBoxItems.Item(2)
        tListviewItem.QuoteIfSpace = True
        tListviewItem.ComboBoxItems.Count = 3
        tListviewItem.ComboBoxItems.Item(0).NameText = "Unicast"
        tListviewItem.ComboBoxItems.Item(0).Switch = "unicast"
        tListviewItem.ComboBoxItems.Item(1).NameText = "Multicast"
        tListviewItem.ComboBoxItems.Item(1).Switch = "multicast"
        tListviewItem.ComboBoxItems.Item(2).NameText = "Both"
        tListviewItem.ComboBoxItems.Item(2).Switch = "both"
        tListviewItem.ConcatenateTextValueToPrevText = True
        tListviewItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tListviewItem.SyntaxID = 13
        tListviewItems.Item(7) = tListviewItem

        'Help item
        tListviewItem = New Form1.MyListviewItemStruct
        ' SyntaxIDs rise from 6 to 14 in item order, with help at the last index.
        tListviewItem.Index = 8
        tListviewItem.NameText = "Help"
        tListviewItem.Switch = "/?"
        tListviewItem.ExecuteOnDBLClick = True
        tListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
        tListviewItem.IsHelpItem = True
        tListviewItem.SyntaxID = 14
        tListviewItems.Item(8) = tListviewItem

        InitializeNetshRoutingIPSetPersistentRouteData = tListviewItems

    End Function

End Module
