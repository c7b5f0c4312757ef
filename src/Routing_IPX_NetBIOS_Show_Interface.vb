Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_NetBIOS_Show_Interface
    ''' <summary>
    ''' Field list for showing NetBIOS interfaces: one optional interface name, then Help.
    ''' </summary>
    Public Function InitializeNetshRoutingIPXNetBIOSShowInterfaceData() As MyListviewItemsStruct

        Dim my_listviewitems As MyListviewItemsStruct
        Dim an_item As MyListviewItemStruct

        my_listviewitems.Count = 2
        ' Count = 2 gives slots Item(0) and Item(1).
        ReDim my_listviewitems.Item(my_listviewitems.Count - 1)
        my_listviewitems.ExtractDataOfSelectedItemOnly = False
        my_listviewitems.IsEndOfBranch = True
        my_listviewitems.CurrentlySelectedItem = -1

        'this item is [InterfaceName]
        an_item = New MyListviewItemStruct

        ' Unlike the other interface name fields in these tables, this one sets no IsRequired, so
        ' it may be left empty.
        an_item.Index = 0
        an_item.NameText = "InterfaceName"

        an_item.InputControlType = InputControlTypeEnum.TEXTBOX
        an_item.QuoteIfSpace = True
        an_item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 8 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(0) = an_item


        '[HELP] 
        an_item = New MyListviewItemStruct

        ' Help's SyntaxID of 9 - 1 = 8 follows the 7 of the interface field.
        an_item.Index = 1
        an_item.NameText = "Help"
        an_item.Switch = "/?"
        an_item.ExecuteOnDBLClick = True
        an_item.PermanentBgColor = globalHelpItemBackgroundColor_
        an_item.IsHelpItem = True
        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 9 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(1) = an_item

        Return my_listviewitems
    End Function
End Module
