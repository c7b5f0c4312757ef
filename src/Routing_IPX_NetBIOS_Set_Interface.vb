Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_NetBIOS_Set_Interface
    ''' <summary>
    ''' Field list for setting a NetBIOS interface: a required interface name, two optional
    ''' broadcast settings, then Help.
    ''' </summary>
    Public Function InitializeNetshRoutingIPXNetBIOSSetInterfaceData() As MyListviewItemsStruct

        Dim my_listviewitems As MyListviewItemsStruct
        Dim an_item As MyListviewItemStruct

        my_listviewitems.Count = 4
        ReDim my_listviewitems.Item(my_listviewitems.Count - 1)
        my_listviewitems.ExtractDataOfSelectedItemOnly = False
        my_listviewitems.IsEndOfBranch = True
        my_listviewitems.CurrentlySelectedItem = -1

        'this item is [InterfaceName]
        an_item = New MyListviewItemStruct

        ' Only the interface name is marked required; both broadcast settings may be left unset.
        an_item.Index = 0
        an_item.NameText = "InterfaceName"

        an_item.InputControlType = InputControlTypeEnum.TEXTBOX
        an_item.QuoteIfSpace = True
        an_item.IsRequired = True
        an_item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 8 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(0) = an_item

        'this item is [BroadcastAccept]
        an_item = New MyListviewItemStruct

        an_item.Index = 1
        an_item.NameText = "BroadcastAccept"

        an_item.InputControlType = InputControlTypeEnum.COMBOBOX
        an_item.Switch = "BCASTACCEPT="
        ' Choices come from the shared enabledDisabledCombo_ list; BroadcastDeliver below builds
        ' its own four-entry list instead.
        an_item.ComboBoxItems = enabledDisabledCombo_
        an_item.QuoteIfSpace = True
        an_item.ConcatenateTextValueToPrevText = True
        an_item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 9 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(1) = an_item


        'this item is [BroadcastDeliver]
        an_item = New MyListviewItemStruct

        an_item.Index = 2
        an_item.NameText = "BroadcastDeliver"

        ' This field uses the drop-down list control type, while BroadcastAccept above uses the
        ' plain combo box type.
        an_item.InputControlType = InputControlTypeEnum.ComboBox
        an_item.Switch = "BCASTDELIVER="
        ' Count = 4 with ReDim Count - 1 gives slots 0 to 3; NameText holds the shown label and
        ' Switch the upper-case keyword.
        an_item.ComboBoxItems.Count = 4
        ReDim an_item.ComboBoxItems.Item(an_item.ComboBoxItems.Count - 1)

        an_item.ComboBoxItems.Item(0).NameText = "Enabled"
        an_item.ComboBoxItems.Item(0).Switch = "ENABLED"
        an_item.ComboBoxItems.Item(1).NameText = "Disabled"
        an_item.ComboBoxItems.Item(1).Switch = "DISABLED"
        an_item.ComboBoxItems.Item(2).NameText = "Static Only"
        an_item.ComboBoxItems.Item(2).Switch = "STATICONLY"
        an_item.ComboBoxItems.Item(3).NameText = "Only when up"
        an_item.ComboBoxItems.Item(3).Switch = "ONLYWHENUP"

        an_item.QuoteIfSpace = True
        an_item.ConcatenateTextValueToPrevText = True
        ' The group 2 colour sets this field apart from the group 1 fields above it.
        an_item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 10 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(2) = an_item


        '[HELP] 
        an_item = New MyListviewItemStruct

        ' Help stays last; the SyntaxIDs run 7, 8, 9, 10 in slot order.
        an_item.Index = 3
        an_item.NameText = "Help"
        an_item.Switch = "/?"
        an_item.ExecuteOnDBLClick = True
        an_item.PermanentBgColor = globalHelpItemBackgroundColor_
        an_item.IsHelpItem = True
        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 11 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(3) = an_item

        Return my_listviewitems
    End Function
End Module
