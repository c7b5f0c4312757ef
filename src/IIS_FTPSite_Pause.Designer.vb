Module IIS_FTPSite_Pause
    Public Function InitializeIISFTPSitePauseData() As Form1.MyListviewItemsStruct
        Dim ItemsList As New Form1.MyListviewItemsStruct

        ItemsList.Count = 5
        ReDim ItemsList.Item(ItemsList.Count - 1)
        ItemsList.ExtractDataOfSelectedItemOnly = False
        ItemsList.IsEndOfBranch = True
        ItemsList.CurrentlySelectedItem = -1

        ItemsList.Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
        ItemsList.Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
        ItemsList.Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

        Dim Item As New Form1.MyListviewItemStruct

        Item.Index = 3
        Item.NameText = "FTPSite(s)"
        Item.InputControlType = 1
        Item.IsRequired = True
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 6
        ItemsList.Item(3) = Item

        'also initialize the last item which is a FORCED item that displays the switch syntax help
        Item = New Form1.MyListviewItemStruct
        Item.Index = 4
        Item.NameText = "Help"
        Item.Switch = "/pause /?"
        Item.ExecuteOnDBLClick = True
        Item.PermanentBgColor = globalHelpItemBackgroundColor_
        Item.IsHelpItem = True
        Item.SyntaxID = 7
        ItemsList.Item(4) = Item

        Return ItemsList
    End Function

End Module
