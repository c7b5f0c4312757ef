Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_NetBIOS_Delete_NetBiosName
    ''' <summary>
    ''' Field list for deleting an nbname: required interface and NetBIOS name, an optional name
    ''' type, then Help.
    ''' </summary>
    Public Function InitializeNetshRoutingIPXNetBIOSDeleteNetBiosNameData() As MyListviewItemsStruct

        Dim my_listviewitems As MyListviewItemsStruct
        Dim an_item As MyListviewItemStruct

        my_listviewitems.Count = 4
        ' Count = 4 gives slots Item(0) to Item(3).
        ReDim my_listviewitems.Item(my_listviewitems.Count - 1)
        my_listviewitems.ExtractDataOfSelectedItemOnly = False
        my_listviewitems.IsEndOfBranch = True
        my_listviewitems.CurrentlySelectedItem = -1

        'this item is [InterfaceName]
        an_item = New MyListviewItemStruct

        ' New resets every field so flags from the item before never carry over.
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

        'this item is [NetBIOSName]
        an_item = New MyListviewItemStruct

        an_item.Index = 1
        an_item.NameText = "NetBIOSName"

        an_item.InputControlType = InputControlTypeEnum.TEXTBOX
        an_item.QuoteIfSpace = True
        an_item.IsRequired = True
        an_item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 9 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(1) = an_item

        'this item is [NetBIOSNameType]
        an_item = New MyListviewItemStruct

        ' Without IsRequired this field stays optional; the group 2 colour marks it apart from the
        ' required fields.
        an_item.Index = 2
        an_item.NameText = "NetBIOSNameType"

        an_item.InputControlType = InputControlTypeEnum.TEXTBOX
        an_item.QuoteIfSpace = True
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
