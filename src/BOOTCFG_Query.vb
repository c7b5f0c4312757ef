' Builds the leaf option list for the BootCFG Query branch. The three shared switch items from the
' _Bootcfg_ modules fill slots 0 to 2, a Help item follows, and the spare capacity is trimmed
' away.
Option Compare Text
Module BOOTCFG_Query

    Public Function InitializeBOOTCFGQueryData() As Form1.MyListviewItemsStruct
        Dim Item As Form1.MyListviewItemStruct
        Dim ListviewItems As Form1.MyListviewItemsStruct
        ListviewItems = New Form1.MyListviewItemsStruct
        ' Only four of these 26 preallocated slots end up used.
        ListviewItems.Item = New Form1.MyListviewItemStruct(25) {}
        ListviewItems.ExtractDataOfSelectedItemOnly = False
        ListviewItems.CurrentlySelectedItem = -1
        ListviewItems.IsEndOfBranch = True
        Item = New Form1.MyListviewItemStruct
        Dim Helpvalue As Form1.MyListviewItemStruct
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
        ' Help lands at index 3 with SyntaxID 8, which is the counter's 7 plus one. The ReDim
        ' Preserve then keeps slots 0 to 3, and Count becomes 4.
        Helpvalue = New Form1.MyListviewItemStruct
        iItem += 1
        iSyntaxID += 1
        Helpvalue.Index = iItem
        Helpvalue.NameText = "Help"
        Helpvalue.Switch = "/?"
        Helpvalue.ExecuteOnDBLClick = True
        Helpvalue.PermanentBgColor = globalHelpItemBackgroundColor_
        Helpvalue.IsHelpItem = True
        Helpvalue.SyntaxID = iSyntaxID
        ListviewItems.Item(iItem) = Helpvalue
        ReDim Preserve ListviewItems.Item(iItem)
        ListviewItems.Count = iItem + 1
        Return ListviewItems
    End Function

End Module
