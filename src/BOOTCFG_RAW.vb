Option Compare Text
Module BOOTCFG_RAW

    ''' <summary>
    ''' Lists the shared switches, the OS options text, /A, BootID and Help, for seven items with
    ''' Count 7.
    ''' </summary>
    Public Function InitializeBOOTCFGRAWData() As Form1.MyListviewItemsStruct
        ' Item is reused as a scratch entry and reset with Form1.InitializeMylisviewItemStruct
        ' before each of OS_Options, /A and BootID, so no field carries over from one entry to the
        ' next.
        Dim Item As Form1.MyListviewItemStruct
        Dim ListviewItems As Form1.MyListviewItemsStruct
        ListviewItems = New Form1.MyListviewItemsStruct
        ' Allocates 26 slots (0 to 25) as an upper bound; only slots 0 to 6 get filled, and the
        ' ReDim at the end drops the rest.
        ListviewItems.Item = New Form1.MyListviewItemStruct(25) {}
        ListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Starts at -1, outside the valid slot range 0 to 6.
        ListviewItems.CurrentlySelectedItem = -1
        ListviewItems.IsEndOfBranch = True
        Item = New Form1.MyListviewItemStruct
        Dim RawValue As Form1.MyListviewItemStruct
        Dim iItem As Integer
        Dim iSyntaxID As Integer
        iSyntaxID = 7
        ' Starting at -1 lets each pre-increment put the first entry in slot 0; after Help, iItem
        ' is 6.
        iItem = -1
        iItem += 1
        ' Slots 0, 1 and 2 take whole entries built by the system, user and password shared-switch
        ' modules; their fields are not set here.
        ListviewItems.Item(iItem) = _Bootcfg_System_Shared_Switch.InitializeBootcfgSystemSharedSwitchData
        iItem += 1
        ListviewItems.Item(iItem) = _Bootcfg_User_Shared_Switch.InitializeBootcfgUserSharedSwitchData
        iItem += 1
        ListviewItems.Item(iItem) = _Bootcfg_Password_Shared_Switch.InitializeBootcfgPasswordSharedSwitchData
        Item = Form1.InitializeMylisviewItemStruct
        ' OS_Options and /A do not advance the counter and use the fixed SyntaxIDs 3 and 4. As a
        ' result BootID gets 8 and Help 9.
        iItem += 1
        Item.Index = iItem
        Item.NameText = "OS_Options"
        Item.IsRequired = True
        Item.QuoteIfSpace = True
        Item.InputControlType = InputControlTypeEnum.TextBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 3
        ListviewItems.Item(iItem) = Item
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        Item.Index = iItem
        Item.NameText = "AppendedToExistingOSOptions."
        Item.Switch = "/A"
        Item.InputControlType = InputControlTypeEnum.CheckBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 4
        ListviewItems.Item(iItem) = Item
        Item = Form1.InitializeMylisviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Item.Index = iItem
        Item.NameText = "BootID"
        Item.Switch = "/ID"
        Item.IsRequired = True
        Item.InputControlType = InputControlTypeEnum.TextBox
        Item.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = Item
        ' Help is built with New rather than Form1.InitializeMylisviewItemStruct, so whatever
        ' defaults that helper sets do not apply to this entry.
        RawValue = New Form1.MyListviewItemStruct
        iItem += 1
        iSyntaxID += 1
        RawValue.Index = iItem
        RawValue.NameText = "Help"
        RawValue.Switch = "/?"
        RawValue.ExecuteOnDBLClick = True
        ' Help takes the help colour instead of the group 1 colour used by slots 3 to 5.
        RawValue.PermanentBgColor = globalHelpItemBackgroundColor_
        RawValue.IsHelpItem = True
        RawValue.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = RawValue
        ' Trims the 26-slot buffer to slots 0 to iItem. Count follows as iItem + 1.
        ReDim Preserve ListviewItems.Item(iItem)
        ListviewItems.Count = iItem + 1
        Return ListviewItems
    End Function

End Module
