Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_Dump
    ''' <summary>
    ''' Builds the field list for IPX dump: one optional output file field, then Help.
    ''' </summary>
    Public Function InitializeNetshRoutingIPXDumpData() As MyListviewItemsStruct

        Dim my_listviewitems As MyListviewItemsStruct
        Dim an_item As MyListviewItemStruct

        my_listviewitems.Count = 2
        ReDim my_listviewitems.Item(my_listviewitems.Count - 1)
        my_listviewitems.ExtractDataOfSelectedItemOnly = False
        my_listviewitems.IsEndOfBranch = True
        my_listviewitems.CurrentlySelectedItem = -1
        my_listviewitems.ParentName = "Netsh routing IPX Dump"

        '[OutputToFile] item
        an_item = New MyListviewItemStruct

        ' IsRequired stays False after New, so the output file may be left empty.
        an_item.Index = 0
        an_item.NameText = "OutputToFile"
        ' "> " is the command-shell redirect; its trailing space keeps it apart from the file
        ' name.
        an_item.Switch = "> "
        an_item.InputControlType = InputControlTypeEnum.TEXTBOX

        an_item.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        an_item.QuoteIfSpace = True
        an_item.ConcatenateTextValueToPrevText = True
        an_item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'Sequential Commands will have a SyntaxID of > 6
        an_item.SyntaxID = 8 - 1

        'add this item to the listbox data array
        my_listviewitems.Item(0) = an_item


        '[HELP] 
        an_item = New MyListviewItemStruct

        ' Help's SyntaxID of 9 - 1 = 8 follows the 7 of the file field.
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
