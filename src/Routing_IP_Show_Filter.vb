Option Compare Text

Module Routing_IP_Show_Filter

    ''' <summary>
    ''' Builds the filter display list: an optional interface name and the help entry, laid out the
    ''' same way as the interface display list.
    ''' </summary>
    Function InitializeNetshRoutingIPShowFilterData() As Form1.MyListviewItemsStruct
        Dim tListviewItems As Form1.MyListviewItemsStruct
        tListviewItems = New Form1.MyListviewItemsStruct
        ' Upper bound 1 means two items, so Count is 2. Adding an entry means raising both and
        ' giving the new entry the next Index.
        ReDim tListviewItems.Item(1)
        tListviewItems.Count = 2
        tListviewItems.ExtractDataOfSelectedItemOnly = False
        tListviewItems.IsEndOfBranch = True
        ' -1 matches no Index from 0 to 1, so nothing is selected at first.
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

        InitializeNetshRoutingIPShowFilterData = tListviewItems

    End Function

End Module
