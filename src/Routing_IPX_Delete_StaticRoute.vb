Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_Delete_StaticRoute
    ''' <summary>
    ''' Builds the field list for deleting a static IPX route: two required text fields, then Help
    ''' in the last slot.
    ''' </summary>
    Public Function InitializeNetshRoutingIPXDeleteStaticRouteData() As MyListviewItemsStruct

        Dim my_listviewitems As MyListviewItemsStruct
        Dim an_item As MyListviewItemStruct

        'Delete IPX StaticRoute
        my_listviewitems.Count = 3
        ' ReDim takes an upper bound, so Count - 1 gives exactly Count slots; with Count = 3 that
        ' is Item(0) to Item(2).
        ReDim my_listviewitems.Item(my_listviewitems.Count - 1)
        my_listviewitems.ExtractDataOfSelectedItemOnly = False
        my_listviewitems.IsEndOfBranch = True
        ' -1 matches no slot, so the list starts with nothing selected.
        my_listviewitems.CurrentlySelectedItem = -1
        my_listviewitems.ParentName = "Netsh routing ipx Delete staticroute"


        'this item is [InterfaceName]
        an_item = New MyListviewItemStruct

        ' New resets every field to its default, so flags such as IsRequired never carry over from
        ' the item before.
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


        'this item is [network]
        an_item = New MyListviewItemStruct

        an_item.Index = 1
        an_item.NameText = "Network"

        an_item.InputControlType = InputControlTypeEnum.TEXTBOX
        an_item.QuoteIfSpace = True
        an_item.IsRequired = True
        an_item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 9 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(1) = an_item


        '[HELP] 
        an_item = New MyListviewItemStruct

        ' Help takes the last slot; its SyntaxID of 10 - 1 = 9 follows the 7 and 8 of the two
        ' fields, in slot order.
        an_item.Index = 2
        an_item.NameText = "Help"
        an_item.Switch = "/?"
        an_item.ExecuteOnDBLClick = True
        an_item.PermanentBgColor = globalHelpItemBackgroundColor_
        an_item.IsHelpItem = True
        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 10 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(2) = an_item

        Return my_listviewitems
    End Function
End Module
