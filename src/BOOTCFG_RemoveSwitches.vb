' Builds the leaf option list for the BootCFG RemSwitches branch using the same fill pattern as
' the other BootCFG leaf lists. The three shared switch items come first; each locally built item
' then takes the next slot from iItem and the next SyntaxID from iSyntaxID. Finally the array is
' trimmed to the filled slots before Count is set. The local items are four check boxes for /MM,
' /BV, /SO and /NG, a required BootID text box and a Help entry.
Option Compare Text
Module BOOTCFG_RemoveSwitches

    Public Function InitializeBOOTCFGRemoveSwitchesData() As Form1.MyListviewItemsStruct
        Dim Item As Form1.MyListviewItemStruct
        Dim ListviewItems As Form1.MyListviewItemsStruct
        ListviewItems = New Form1.MyListviewItemsStruct
        ListviewItems.Item = New Form1.MyListviewItemStruct(25) {}
        ListviewItems.ExtractDataOfSelectedItemOnly = False
        ListviewItems.CurrentlySelectedItem = -1
        ListviewItems.IsEndOfBranch = True
        Item = New Form1.MyListviewItemStruct
        Dim RemoveswitchesValue As Form1.MyListviewItemStruct
        Dim iItem As Integer
        Dim iSyntaxID As Integer
        iSyntaxID = 7
        ' iItem is incremented before each store, so slots run from 0 and iItem ends at the last
        ' index, 8.
        iItem = -1
        iItem += 1
        ListviewItems.Item(iItem) = _Bootcfg_System_Shared_Switch.InitializeBootcfgSystemSharedSwitchData
        iItem += 1
        ListviewItems.Item(iItem) = _Bootcfg_User_Shared_Switch.InitializeBootcfgUserSharedSwitchData
        iItem += 1
        ListviewItems.Item(iItem) = _Bootcfg_Password_Shared_Switch.InitializeBootcfgPasswordSharedSwitchData
        ' Each local item starts from Form1.InitializeMylisviewItemStruct and gets iSyntaxID after
        ' it is incremented. The four check boxes therefore take SyntaxIDs 8 to 11, and BootID
        ' takes 12.
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Item.Index = iItem
        Item.NameText = "MaximumRAM"
        Item.Switch = "/MM"
        Item.InputControlType = InputControlTypeEnum.CheckBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = Item
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Item.Index = iItem
        Item.NameText = "UseStandardVGAMode"
        Item.Switch = "/BV"
        Item.InputControlType = InputControlTypeEnum.CheckBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = Item
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Item.Index = iItem
        Item.NameText = "DisplayLoadedDeviceDriverNames"
        Item.Switch = "/SO"
        Item.InputControlType = InputControlTypeEnum.CheckBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = Item
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Item.Index = iItem
        Item.NameText = "DisableWindowsProgressBar"
        Item.Switch = "/NG"
        Item.InputControlType = InputControlTypeEnum.CheckBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = Item
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Item.Index = iItem
        Item.NameText = "BootID"
        Item.Switch = "/ID"
        ' BootID is the only item here that sets IsRequired; the /ID item in the EMS list does not
        ' set it.
        Item.IsRequired = True
        Item.InputControlType = InputControlTypeEnum.TextBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = Item
        RemoveswitchesValue = New Form1.MyListviewItemStruct
        iItem += 1
        iSyntaxID += 1
        RemoveswitchesValue.Index = iItem
        RemoveswitchesValue.NameText = "Help"
        RemoveswitchesValue.Switch = "/?"
        RemoveswitchesValue.ExecuteOnDBLClick = True
        RemoveswitchesValue.PermanentBgColor = globalHelpItemBackgroundColor_
        RemoveswitchesValue.IsHelpItem = True
        RemoveswitchesValue.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = RemoveswitchesValue
        ' Help is slot 8 with SyntaxID 13, so the array is trimmed to upper bound 8 and Count is
        ' 9.
        ReDim Preserve ListviewItems.Item(iItem)
        ListviewItems.Count = iItem + 1
        Return ListviewItems
    End Function

End Module
