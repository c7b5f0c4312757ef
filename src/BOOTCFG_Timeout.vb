' Builds the leaf option list for the BootCFG Timeout branch. It holds the three shared switch
' items, then a required Seconds text box with no Switch, then Help. The array is trimmed to the
' filled slots, with Count set to match.
Option Compare Text
Module BOOTCFG_Timeout

    Public Function InitializeBOOTCFGTimeoutData() As Form1.MyListviewItemsStruct
        Dim Item As Form1.MyListviewItemStruct
        Dim ListviewItems As Form1.MyListviewItemsStruct
        ListviewItems = New Form1.MyListviewItemsStruct
        ' Twenty-six slots are reserved here, but only five are filled before the trim below.
        ListviewItems.Item = New Form1.MyListviewItemStruct(25) {}
        ListviewItems.ExtractDataOfSelectedItemOnly = False
        ListviewItems.CurrentlySelectedItem = -1
        ListviewItems.IsEndOfBranch = True
        Item = New Form1.MyListviewItemStruct
        Dim TimeoutValue As Form1.MyListviewItemStruct
        Dim iItem As Integer
        Dim iSyntaxID As Integer
        iSyntaxID = 7
        iItem = -1
        iItem += 1
        ListviewItems.Item(iItem) = _Bootcfg_System_Shared_Switch.InitializeBootcfgSystemSharedSwitchData
        iItem += 1
        ListviewItems.Item(iItem) = _Bootcfg_User_Shared_Switch.InitializeBootcfgUserSharedSwitchData
        iItem += 1
        ListviewItems.Item(iItem) = _Bootcfg_Password_Shared_Switch.InitializeBootcfgPasswordSharedSwitchData
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Item.Index = iItem
        Item.NameText = "Seconds"
        Item.IsRequired = True
        Item.InputControlType = InputControlTypeEnum.TextBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        ' Seconds uses a fixed SyntaxID of 3 while iSyntaxID has already moved to 8, so Help below
        ' receives 9. Seconds sets no Switch and supplies only a text value.
        Item.SyntaxID = 3
        ListviewItems.Item(iItem) = Item
        TimeoutValue = New Form1.MyListviewItemStruct
        iItem += 1
        iSyntaxID += 1
        TimeoutValue.Index = iItem
        TimeoutValue.NameText = "Help"
        TimeoutValue.Switch = "/?"
        TimeoutValue.ExecuteOnDBLClick = True
        TimeoutValue.PermanentBgColor = globalHelpItemBackgroundColor_
        TimeoutValue.IsHelpItem = True
        TimeoutValue.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = TimeoutValue
        ' Five slots are filled (0 to 4), so the array keeps upper bound 4 and Count is 5. Both
        ' follow iItem and stay in step automatically.
        ReDim Preserve ListviewItems.Item(iItem)
        ListviewItems.Count = iItem + 1
        Return ListviewItems
    End Function

End Module
