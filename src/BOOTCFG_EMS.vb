' Builds the option list for the EMS branch of BootCFG. A fixed-capacity array is filled slot by
' slot through a running index: first the three items returned by the
' _Bootcfg_System_Shared_Switch, _Bootcfg_User_Shared_Switch and _Bootcfg_Password_Shared_Switch
' modules, then Value, Port, BaudRate, BootID and Help. A second counter, iSyntaxID, starts at 7
' and is advanced once for each locally built item. At the end the array is trimmed and Count is
' set, so callers see only the filled slots, as a leaf list with IsEndOfBranch set and
' ExtractDataOfSelectedItemOnly off.
Option Compare Text
Module BOOTCFG_EMS

    Public Function InitializeBOOTCFGEMSData() As Form1.MyListviewItemsStruct
        Dim Item As Form1.MyListviewItemStruct
        Dim ListviewItems As Form1.MyListviewItemsStruct
        ListviewItems = New Form1.MyListviewItemsStruct
        ' The array has twenty-six slots (upper bound 25). The ReDim Preserve at the end shrinks
        ' it to the eight entries actually filled, so this capacity only has to stay above the
        ' last index used.
        ListviewItems.Item = New Form1.MyListviewItemStruct(25) {}
        ListviewItems.ExtractDataOfSelectedItemOnly = False
        ListviewItems.CurrentlySelectedItem = -1
        ListviewItems.IsEndOfBranch = True
        Item = New Form1.MyListviewItemStruct
        Dim EmsValue As Form1.MyListviewItemStruct
        Dim iItem As Integer
        Dim iSyntaxID As Integer
        iSyntaxID = 7
        ' iItem starts at -1 and is incremented before every store. The first slot written is
        ' therefore 0, and iItem always holds the index of the last filled slot.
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
        Item.NameText = "Value"
        Item.ForceTextValueAsSwitch = True
        ' Value sets no Switch of its own; its only switch texts are ON, OFF and EDIT on the
        ' ComboBox entries, with ForceTextValueAsSwitch set. Count 3 matches the ReDim upper bound
        ' 2, as every combo list here does.
        Item.ComboBoxItems.Count = 3
        ReDim Item.ComboBoxItems.Item(2)
        Item.ComboBoxItems.Item(0).NameText = "On"
        Item.ComboBoxItems.Item(0).Switch = "ON"
        Item.ComboBoxItems.Item(1).NameText = "Off"
        Item.ComboBoxItems.Item(1).Switch = "OFF"
        Item.ComboBoxItems.Item(2).NameText = "Edit"
        Item.ComboBoxItems.Item(2).Switch = "EDIT"
        Item.IsRequired = True
        Item.InputControlType = InputControlTypeEnum.ComboBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        ' SyntaxID is fixed at 3 rather than taken from iSyntaxID, even though the counter was
        ' advanced to 8 above. As a result Port gets 9, BaudRate 10, BootID 11 and Help 12.
        Item.SyntaxID = 3
        ListviewItems.Item(iItem) = Item
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Item.Index = iItem
        Item.NameText = "Port"
        Item.Switch = "/PORT"
        Item.ComboBoxItems.Count = 5
        ReDim Item.ComboBoxItems.Item(4)
        Item.ComboBoxItems.Item(0).NameText = "COM1"
        Item.ComboBoxItems.Item(0).Switch = "COM1"
        Item.ComboBoxItems.Item(1).NameText = "COM2"
        Item.ComboBoxItems.Item(1).Switch = "COM2"
        Item.ComboBoxItems.Item(2).NameText = "COM3"
        Item.ComboBoxItems.Item(2).Switch = "COM3"
        Item.ComboBoxItems.Item(3).NameText = "COM4"
        Item.ComboBoxItems.Item(3).Switch = "COM4"
        ' The last Port entry shows a descriptive label but emits BIOSSET, whereas COM1 to COM4
        ' use the same text for both.
        Item.ComboBoxItems.Item(4).NameText = "Use BIOS settings"
        Item.ComboBoxItems.Item(4).Switch = "BIOSSET"
        Item.InputControlType = InputControlTypeEnum.ComboBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = Item
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Item.Index = iItem
        Item.NameText = "BaudRate"
        Item.Switch = "/BAUD"
        Item.ComboBoxItems.Count = 5
        ReDim Item.ComboBoxItems.Item(4)
        Item.ComboBoxItems.Item(0).NameText = "9600"
        Item.ComboBoxItems.Item(0).Switch = "9600"
        Item.ComboBoxItems.Item(1).NameText = "19200"
        Item.ComboBoxItems.Item(1).Switch = "19200"
        Item.ComboBoxItems.Item(2).NameText = "38400"
        Item.ComboBoxItems.Item(2).Switch = "38400"
        Item.ComboBoxItems.Item(3).NameText = "57600"
        Item.ComboBoxItems.Item(3).Switch = "57600"
        Item.ComboBoxItems.Item(4).NameText = "115200"
        Item.ComboBoxItems.Item(4).Switch = "115200"
        Item.InputControlType = InputControlTypeEnum.ComboBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = Item
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Item.Index = iItem
        Item.NameText = "BootID"
        Item.Switch = "/ID"
        Item.InputControlType = InputControlTypeEnum.TextBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = Item
        ' Help is created with New rather than Form1.InitializeMylisviewItemStruct, so it starts
        ' from the structure's default field values.
        EmsValue = New Form1.MyListviewItemStruct
        iItem += 1
        iSyntaxID += 1
        EmsValue.Index = iItem
        EmsValue.NameText = "Help"
        EmsValue.Switch = "/?"
        EmsValue.ExecuteOnDBLClick = True
        EmsValue.PermanentBgColor = globalHelpItemBackgroundColor_
        EmsValue.IsHelpItem = True
        EmsValue.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = EmsValue
        ' Trims the array to iItem, here 7, and Count becomes 8. Both follow iItem, so adding or
        ' removing an item above needs no change here.
        ReDim Preserve ListviewItems.Item(iItem)
        ListviewItems.Count = iItem + 1
        Return ListviewItems
    End Function

End Module
