' Builds the leaf parameter list for setting the log level: one required combo box offering four
' level keywords, followed by a help entry whose "/?" switch is flagged to run on double click.
' Nothing below it has children, so the list is flagged as the end of its branch.
Option Compare Text

Module Routing_IP_Set_LogLevel

    Function InitializeNetshRoutingIPSetLogLevelData() As Form1.MyListviewItemsStruct
        Dim tListviewItems As Form1.MyListviewItemsStruct
        tListviewItems = New Form1.MyListviewItemsStruct
        ReDim tListviewItems.Item(1)
        ' ReDim(1) makes slots 0 and 1, so Count is 2 to match.
        tListviewItems.Count = 2
        tListviewItems.ExtractDataOfSelectedItemOnly = False
        ' No SubListviewItems are set anywhere in this list, consistent with it ending the branch.
        tListviewItems.IsEndOfBranch = True
        tListviewItems.CurrentlySelectedItem = -1
        tListviewItems.ParentName = "Netsh routing IP OSPF Set Global"

        Dim tListviewItem As Form1.MyListviewItemStruct

        'loglevel= <none | error | warn | info> Indicates the level of information that is logged.
        ' As the level of information increases, the size of the logfile also increases.
        ' By default, the loglevel is set to error.
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 0
        tListviewItem.NameText = "LogLevel"
        ' The switch ends in "=" and the item is flagged to join its value to the preceding text,
        ' giving for example loglevel=warn.
        tListviewItem.Switch = "loglevel="
        tListviewItem.InputControlType = InputControlTypeEnum.ComboBox
        ' ReDim(3) gives slots 0 to 3 for the four levels, matching Count = 4.
        ReDim tListviewItem.ComboBoxItems.Item(3)
        tListviewItem.ComboBoxItems.Count = 4
        ' NameText is the label shown, and Switch is the lowercase keyword placed after loglevel=.
        tListviewItem.ComboBoxItems.Item(0).NameText = "None"
        tListviewItem.ComboBoxItems.Item(0).Switch = "none"
        tListviewItem.ComboBoxItems.Item(1).NameText = "Error"
        tListviewItem.ComboBoxItems.Item(1).Switch = "error"
        tListviewItem.ComboBoxItems.Item(2).NameText = "Warn"
        tListviewItem.ComboBoxItems.Item(2).Switch = "warn"
        tListviewItem.ComboBoxItems.Item(3).NameText = "Info"
        tListviewItem.ComboBoxItems.Item(3).Switch = "info"
        tListviewItem.ConcatenateTextValueToPrevText = True
        tListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tListviewItem.IsRequired = True '<- because we have a default 
        tListviewItem.SyntaxID = 6
        tListviewItems.Item(0) = tListviewItem

        'Help item
        tListviewItem = New Form1.MyListviewItemStruct
        tListviewItem.Index = 1
        tListviewItem.NameText = "Help"
        tListviewItem.Switch = "/?"
        tListviewItem.ExecuteOnDBLClick = True
        tListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
        tListviewItem.IsHelpItem = True
        tListviewItem.SyntaxID = 7
        tListviewItems.Item(1) = tListviewItem

        ' Assigning to the function name sets the return value, the same as Return in the parent
        ' list.
        InitializeNetshRoutingIPSetLogLevelData = tListviewItems

    End Function

End Module
