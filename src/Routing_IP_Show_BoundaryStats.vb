Option Compare Text

Module Routing_IP_Show_BoundaryStats

    ''' <summary>
    ''' Builds the boundary statistics list: a refresh rate entry and the help entry.
    ''' </summary>
    Function InitializeNetshRoutingIPShowBoundaryStatsData() As Form1.MyListviewItemsStruct
        Dim tListviewItems As Form1.MyListviewItemsStruct
        tListviewItems = New Form1.MyListviewItemsStruct
        ' Two slots: index 0 holds the refresh rate and index 1 holds help. Count and each Index
        ' must stay in step with them.
        ReDim tListviewItems.Item(1)
        tListviewItems.Count = 2
        tListviewItems.ExtractDataOfSelectedItemOnly = False
        tListviewItems.IsEndOfBranch = True
        tListviewItems.CurrentlySelectedItem = -1
        tListviewItems.ParentName = "Netsh routing IP RIP Show IFStats"

        Dim tListviewItem As Form1.MyListviewItemStruct

        'RR = <num> Optional. The refresh rate, in seconds.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 0
        tListviewItem.NameText = "RefreshRate"
        tListviewItem.Switch = "rr="
        ' The refresh rate in seconds is taken as free text. This entry sets no check that the
        ' text is a number.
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
        tListviewItem.SyntaxID = 8
        tListviewItems.Item(1) = tListviewItem

        InitializeNetshRoutingIPShowBoundaryStatsData = tListviewItems

    End Function

End Module
