Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_Delete_StaticService
    ''' <summary>
    ''' Builds the field list for deleting a static IPX service: three required text fields, then
    ''' Help in the last slot.
    ''' </summary>
    Public Function InitializeNetshRoutingIPXDeleteStaticServiceData() As MyListviewItemsStruct

        Dim my_listviewitems As MyListviewItemsStruct
        Dim an_item As MyListviewItemStruct

        'Delete IPX staticSERVICE
        my_listviewitems.Count = 4
        ' Count = 4 gives slots Item(0) to Item(3); Count, this ReDim and the slot numbers written
        ' below must change together.
        ReDim my_listviewitems.Item(my_listviewitems.Count - 1)
        my_listviewitems.ExtractDataOfSelectedItemOnly = False
        my_listviewitems.IsEndOfBranch = True
        ' -1 matches no slot, so nothing starts selected.
        my_listviewitems.CurrentlySelectedItem = -1
        my_listviewitems.ParentName = "Netsh routing ipx Delete staticservice"

        'this item is [InterfaceName]
        an_item = New MyListviewItemStruct

        ' New resets every field, so nothing set on the item before leaks into this one.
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


        'this item is [ServiceType]
        an_item = New MyListviewItemStruct

        an_item.Index = 1
        an_item.NameText = "ServiceType"

        an_item.InputControlType = InputControlTypeEnum.TEXTBOX
        an_item.QuoteIfSpace = True
        an_item.IsRequired = True
        an_item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 9 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(1) = an_item


        'this item is [ServiceName]
        an_item = New MyListviewItemStruct

        an_item.Index = 2
        an_item.NameText = "ServiceName"

        an_item.InputControlType = InputControlTypeEnum.TEXTBOX
        an_item.QuoteIfSpace = True
        an_item.IsRequired = True
        an_item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 10 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(2) = an_item


        '[HELP] 
        an_item = New MyListviewItemStruct

        ' Help stays last; the SyntaxIDs run 7, 8, 9, 10 in the same order as Index.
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
