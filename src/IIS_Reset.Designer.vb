Module IIS_Reset

    Public Function InitializeIISResetData() As Form1.MyListviewItemsStruct
        Dim ItemsList As New Form1.MyListviewItemsStruct

        ItemsList.Count = 12
        ReDim ItemsList.Item(ItemsList.Count - 1)
        ItemsList.ExtractDataOfSelectedItemOnly = False
        ItemsList.IsEndOfBranch = True
        ItemsList.CurrentlySelectedItem = -1

        Dim Item As New Form1.MyListviewItemStruct

        Item.Index = 0
        Item.NameText = "ComputerName"
        Item.InputControlType = 1
        Item.QuoteIfSpace = True
        Item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        Item.SyntaxID = 14
        ItemsList.Item(0) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 1
        Item.NameText = "Enable"
        Item.Switch = "/enable"
        Item.InputControlType = 2
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 3
        ItemsList.Item(1) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 2
        Item.NameText = "Disable"
        Item.Switch = "/disable"
        Item.InputControlType = 2
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 4
        ItemsList.Item(2) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 3
        Item.NameText = "NoForce"
        Item.Switch = "/noforce"
        Item.InputControlType = 2
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 5
        ItemsList.Item(3) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 4
        Item.NameText = "Reboot"
        Item.Switch = "/reboot"
        Item.InputControlType = 2
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 6
        ItemsList.Item(4) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 5
        Item.NameText = "RebootOnError"
        Item.Switch = "/rebootonerror"
        Item.InputControlType = 2
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 7
        ItemsList.Item(5) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 6
        Item.NameText = "Restart"
        Item.Switch = "/restart"
        Item.InputControlType = 2
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 8
        ItemsList.Item(6) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 7
        Item.NameText = "Start"
        Item.Switch = "/start"
        Item.InputControlType = 2
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 9
        ItemsList.Item(7) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 8
        Item.NameText = "Status"
        Item.Switch = "/status"
        Item.InputControlType = 2
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 10
        ItemsList.Item(8) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 9
        Item.NameText = "Stop"
        Item.Switch = "/stop"
        Item.InputControlType = 2
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 11
        ItemsList.Item(9) = Item

        Item = New Form1.MyListviewItemStruct
        Item.Index = 10
        Item.NameText = "Timeout"
        Item.Switch = "/timeout:"
        Item.InputControlType = 1
        Item.ConcatenateTextValueToPrevText = True
        Item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Item.SyntaxID = 12
        ItemsList.Item(10) = Item

        'also initialize the last item which is a FORCED item that displays the switch syntax help
        Item = New Form1.MyListviewItemStruct
        Item.Index = 11
        Item.NameText = "Help"
        Item.Switch = "/?"
        Item.ExecuteOnDBLClick = True
        Item.PermanentBgColor = globalHelpItemBackgroundColor_
        Item.IsHelpItem = True
        Item.SyntaxID = 13
        ItemsList.Item(11) = Item

        Return ItemsList
    End Function

End Module
