Option Compare Text

Module Routing_IP_Set_PreferenceForProtocol

    ''' <summary>
    ''' Builds the protocol preference list: a required protocol choice, a preference level entry
    ''' and help.
    ''' </summary>
    Function InitializeNetshRoutingIPSetPreferenceForProtocolData() As Form1.MyListviewItemsStruct
        Dim tListviewItems As Form1.MyListviewItemsStruct
        Dim tListviewItem As Form1.MyListviewItemStruct

        tListviewItems = New Form1.MyListviewItemsStruct
        ReDim tListviewItems.Item(2)
        tListviewItems.Count = 3
        tListviewItems.ExtractDataOfSelectedItemOnly = False
        tListviewItems.IsEndOfBranch = True
        tListviewItems.CurrentlySelectedItem = -1

        'proto= <protocol name | protocol value> Required. The protocol for which to set preference. Valid values are integers from 0 to 255, or you can use one of the following keywords: other, local, netmgmt, icmp, egp, ggp, hello, rip, is-is, es-is, cisco, bbn, ocspf, bgp, idpr, eigrp, dvmrp, rpl, dhcp, nondod, static, land, or invalid.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 0
        tListviewItem.NameText = "Protocol"
        tListviewItem.Switch = "proto="
        tListviewItem.InputControlType = InputControlTypeEnum.ComboBox
        ' Seven keywords with upper bound 6, so Count is 7. The choices are listed in alphabetical
        ' order of their shown names.
        ReDim tListviewItem.ComboBoxItems.Item(6)
        tListviewItem.ComboBoxItems.Count = 7
        tListviewItem.ComboBoxItems.Item(0).NameText = "Auto-Static"
        tListviewItem.ComboBoxItems.Item(0).Switch = "autostatic"
        tListviewItem.ComboBoxItems.Item(1).NameText = "Local"
        tListviewItem.ComboBoxItems.Item(1).Switch = "local"
        tListviewItem.ComboBoxItems.Item(2).NameText = "Network Management"
        tListviewItem.ComboBoxItems.Item(2).Switch = "netmgmt"
        tListviewItem.ComboBoxItems.Item(3).NameText = "Non dial on demand"
        tListviewItem.ComboBoxItems.Item(3).Switch = "nondod"
        tListviewItem.ComboBoxItems.Item(4).NameText = "OSPF"
        tListviewItem.ComboBoxItems.Item(4).Switch = "ospf"
        tListviewItem.ComboBoxItems.Item(5).NameText = "RIP"
        tListviewItem.ComboBoxItems.Item(5).Switch = "rip"
        tListviewItem.ComboBoxItems.Item(6).NameText = "Static"
        tListviewItem.ComboBoxItems.Item(6).Switch = "static"
        tListviewItem.IsRequired = True
        tListviewItem.ConcatenateTextValueToPrevText = True
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tListviewItem.SyntaxID = 6
        tListviewItems.Item(0) = tListviewItem

        'preflevel= <full preference level |  preference value> Optional. The preference level or preference value:
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 1
        tListviewItem.NameText = "PreferenceLevel"
        tListviewItem.Switch = "preflevel="
        ' Free text, so either a number or a keyword such as low can be entered.
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True
        tListviewItem.IsRequired = True
        tListviewItem.ConcatenateTextValueToPrevText = True
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tListviewItem.SyntaxID = 7
        tListviewItems.Item(1) = tListviewItem

        'Help item
        tListviewItem = New Form1.MyListviewItemStruct
        ' Help keeps the last slot, index 2, with IsHelpItem set.
        tListviewItem.Index = 2
        tListviewItem.NameText = "Help"
        tListviewItem.Switch = "/?"
        tListviewItem.ExecuteOnDBLClick = True
        tListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
        tListviewItem.IsHelpItem = True
        tListviewItem.SyntaxID = 8
        tListviewItems.Item(2) = tListviewItem

        InitializeNetshRoutingIPSetPreferenceForProtocolData = tListviewItems

    End Function

End Module
