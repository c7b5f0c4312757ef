Option Compare Text

Module Routing_IP_Show_Interface

    ''' <summary>
    ''' Leaf list for the interface display command: one optional interface name entry, then the
    ''' help entry. Help stays last in every list here.
    ''' </summary>
    Function InitializeNetshRoutingIPShowInterfaceData() As Form1.MyListviewItemsStruct
        Dim tListviewItems As Form1.MyListviewItemsStruct
        tListviewItems = New Form1.MyListviewItemsStruct
        ' ReDim takes the upper bound, so Item(1) gives two slots. Count must equal the slot
        ' count, and each Index must equal its array position.
        ReDim tListviewItems.Item(1)
        tListviewItems.Count = 2
        tListviewItems.ExtractDataOfSelectedItemOnly = False
        tListviewItems.IsEndOfBranch = True
        ' -1 lies outside the 0-based item range, so no row starts out selected.
        tListviewItems.CurrentlySelectedItem = -1
        tListviewItems.ParentName = "Netsh routing AutoDHCP Show Interface"

        Dim tListviewItem As Form1.MyListviewItemStruct

        'Name=<text>    Interface name Optional. Default value is all interfaces.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 0
        tListviewItem.NameText = "InterfaceName"
        tListviewItem.Switch = "name="
        tListviewItem.InputControlType = InputControlTypeEnum.TextBox
        tListviewItem.QuoteIfSpace = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.ConcatenateTextValueToPrevText = True '<- Critical for every guy you will have only one of them and he accepts a text value
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tListviewItem.SyntaxID = 7
        tListviewItems.Item(0) = tListviewItem

        'Help item
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 1
        tListviewItem.NameText = "Help"
        tListviewItem.Switch = "/?"
        tListviewItem.ExecuteOnDBLClick = True
        tListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
        tListviewItem.IsHelpItem = True
        tListviewItem.SyntaxID = 9

        tListviewItems.Item(1) = tListviewItem

        InitializeNetshRoutingIPShowInterfaceData = tListviewItems

    End Function

End Module
