Module IIS_FTPSite_SetADProp
    Public Function InitializeIISFTPSiteSetADPropData() As Form1.MyListviewItemsStruct
        Dim ItemsList As New Form1.MyListviewItemsStruct

        ItemsList.Count = 7
        ReDim ItemsList.Item(ItemsList.Count - 1)
        ItemsList.ExtractDataOfSelectedItemOnly = False
        ItemsList.IsEndOfBranch = True
        ItemsList.CurrentlySelectedItem = -1

        ItemsList.Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
        ItemsList.Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
        ItemsList.Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

        Dim Item As New Form1.MyListviewItemStruct

        Item.Index = 3
        Item.NameText = "UserID"
        Item.InputControlType = 1
        Item.IsRequired = True
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 6
        ItemsList.Item(3) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 4
        Item.NameText = "FTPDir/FTPRoot"
        Item.ComboBoxItems.Count = 2
        ReDim Item.ComboBoxItems.Item(Item.ComboBoxItems.Count - 1)
        Item.ComboBoxItems.Item(0).NameText = "FTPDirectory"
        Item.ComboBoxItems.Item(0).Switch = "ftpdir"
        Item.ComboBoxItems.Item(1).NameText = "FTPRoot"
        Item.ComboBoxItems.Item(1).Switch = "ftproot"
        Item.InputControlType = 5
        Item.IsRequired = True
        Item.QuoteIfSpace = True
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 7
        ItemsList.Item(4) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 5
        Item.NameText = "PropertyValue"
        Item.BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
        Item.InputControlType = 1
        Item.QuoteIfSpace = True
        Item.IsRequired = True
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 8
        ItemsList.Item(5) = Item

        'also initialize the last item which is a FORCED item that displays the switch syntax help
        Item = New Form1.MyListviewItemStruct
        Item.Index = 6
        Item.NameText = "Help"
        Item.Switch = "/setadprop /?"
        Item.ExecuteOnDBLClick = True
        Item.PermanentBgColor = globalHelpItemBackgroundColor_
        Item.IsHelpItem = True
        Item.SyntaxID = 9
        ItemsList.Item(6) = Item

        Return ItemsList
    End Function

End Module
