Module IIS_FTPSite_Create
    Public Function InitializeIISFTPSiteCreateData() As Form1.MyListviewItemsStruct
        Dim ItemsList As New Form1.MyListviewItemsStruct

        ItemsList.Count = 13
        ReDim ItemsList.Item(ItemsList.Count - 1)
        ItemsList.ExtractDataOfSelectedItemOnly = False
        ItemsList.IsEndOfBranch = True
        ItemsList.CurrentlySelectedItem = -1

        ItemsList.Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
        ItemsList.Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
        ItemsList.Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()


        Dim Item As New Form1.MyListviewItemStruct

        Item.Index = 3
        Item.NameText = "RootDirectory"
        Item.BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
        Item.InputControlType = 1
        Item.QuoteIfSpace = True
        Item.IsRequired = True
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 6
        ItemsList.Item(3) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 4
        Item.NameText = "Name"
        Item.InputControlType = 1
        Item.IsRequired = True
        Item.QuoteIfSpace = True
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 7
        ItemsList.Item(4) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 5
        Item.NameText = "Port"
        Item.Switch = "/b"
        Item.InputControlType = 1
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 8
        ItemsList.Item(5) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 6
        Item.NameText = "IPAddress"
        Item.Switch = "/i"
        Item.InputControlType = 1
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 9
        ItemsList.Item(6) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 7
        Item.NameText = "DontStart"
        Item.Switch = "/dontstart"
        Item.InputControlType = 2
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 10
        ItemsList.Item(7) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 8
        Item.NameText = "IsolationMode"
        Item.Switch = "/isolation"
        Item.InputControlType = 5
        Item.ComboBoxItems.Count = 2
        ReDim Item.ComboBoxItems.Item(Item.ComboBoxItems.Count - 1)
        Item.ComboBoxItems.Item(0).NameText = "Active Directory"
        Item.ComboBoxItems.Item(0).Switch = "AD"
        Item.ComboBoxItems.Item(1).NameText = "Local"
        Item.ComboBoxItems.Item(1).Switch = "local"
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 11
        ItemsList.Item(8) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 9
        Item.NameText = "ADDomain"
        Item.Switch = "/addomain"
        Item.InputControlType = 1
        Item.QuoteIfSpace = True
        Item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        Item.SyntaxID = 12
        ItemsList.Item(9) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 10
        Item.NameText = "ADAdmin"
        Item.Switch = "/adadmin"
        Item.InputControlType = 1
        Item.QuoteIfSpace = True
        Item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        Item.SyntaxID = 13
        ItemsList.Item(10) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 11
        Item.NameText = "ADPassword"
        Item.Switch = "/adpass"
        Item.InputControlType = 1
        Item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        Item.SyntaxID = 14
        ItemsList.Item(11) = Item

        'also initialize the last item which is a FORCED item that displays the switch syntax help

        Item = New Form1.MyListviewItemStruct
        Item.Index = 12
        Item.NameText = "Help"
        Item.Switch = "/create /?"
        Item.ExecuteOnDBLClick = True
        Item.PermanentBgColor = globalHelpItemBackgroundColor_
        Item.IsHelpItem = True
        Item.SyntaxID = 15
        ItemsList.Item(12) = Item

        Return ItemsList
    End Function

End Module
