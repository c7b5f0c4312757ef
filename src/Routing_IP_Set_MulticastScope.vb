Option Compare Text

Module Routing_IP_Set_MulticastScope

    ''' <summary>
    ''' Builds the multicast scope list: group address, group mask and scope name, all required,
    ''' then help.
    ''' </summary>
    Function InitializeNetshRoutingIPSetMulticastScopeData() As Form1.MyListviewItemsStruct
        Dim tListviewItems As Form1.MyListviewItemsStruct
        Dim tListviewItem As Form1.MyListviewItemStruct

        tListviewItems = New Form1.MyListviewItemsStruct
        ' Upper bound 3 gives four slots with Indexes 0 to 3, matching Count 4.
        ReDim tListviewItems.Item(3)
        tListviewItems.Count = 4
        tListviewItems.ExtractDataOfSelectedItemOnly = False
        tListviewItems.IsEndOfBranch = True
        tListviewItems.CurrentlySelectedItem = -1

        'grpaddr= < Class D IPv4 multicast address, contains exactly 4 octets, each separated by a dot > Required. The Class D IPv4 multicast address for the scope.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 0
        tListviewItem.NameText = "GroupAddress"
        tListviewItem.Switch = "grpaddr="
        tListviewItem.ConcatenateTextValueToPrevText = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True
        tListviewItem.IsRequired = True
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tListviewItem.SyntaxID = 6
        tListviewItems.Item(0) = tListviewItem

        'grpmask= < IPv4 multicast address mask , contains exactly 4 octets each separated by a dot > Required. The IPv4 multicast address mask.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 1
        tListviewItem.NameText = "GroupMask"
        tListviewItem.Switch = "grpmask="
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True
        tListviewItem.ConcatenateTextValueToPrevText = True
        tListviewItem.IsRequired = True
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tListviewItem.SyntaxID = 7
        tListviewItems.Item(1) = tListviewItem

        ' The scope name is free text and may hold spaces. QuoteIfSpace stays set for it, as it
        ' does for the other two entries.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 2
        tListviewItem.NameText = "ScopeName"
        tListviewItem.Switch = "scopename="
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True
        tListviewItem.IsRequired = True
        tListviewItem.ConcatenateTextValueToPrevText = True
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tListviewItem.SyntaxID = 8
        tListviewItems.Item(2) = tListviewItem

        'Help item
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 3
        tListviewItem.NameText = "Help"
        tListviewItem.Switch = "/?"
        tListviewItem.ExecuteOnDBLClick = True
        tListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
        tListviewItem.IsHelpItem = True
        tListviewItem.SyntaxID = 9
        tListviewItems.Item(3) = tListviewItem


        InitializeNetshRoutingIPSetMulticastScopeData = tListviewItems

    End Function

End Module
