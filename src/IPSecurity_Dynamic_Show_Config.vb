' Builds and returns a new two-entry option list for the dynamic Show Config command, offering
' only an output file chosen through a save dialog and a Help entry. It follows the same
' slot-by-slot pattern as the sibling Show lists.
Option Compare Text
Module IPSecurity_Dynamic_Show_Config
    Public Function InitializeNetshIPSecurityDynamicShowConfigData() As Form1.MyListviewItemsStruct
        Dim MainListViewItemsEvent As New Form1.MyListviewItemsStruct
        MainListViewItemsEvent.Count = 2
        ' Upper bound 1 gives slots 0 and 1, matching Count 2.
        ReDim MainListViewItemsEvent.Item(1)
        MainListViewItemsEvent.ExtractDataOfSelectedItemOnly = False
        MainListViewItemsEvent.IsEndOfBranch = True
        MainListViewItemsEvent.CurrentlySelectedItem = -1
        MainListViewItemsEvent.ParentName = "Netsh IPSecurity Dynamic Show Config"

        Dim aItem As New Form1.MyListviewItemStruct
        aItem.Index = 0
        aItem.NameText = "OutputToFile"
        aItem.Switch = "> "
        aItem.InputControlType = 1
        aItem.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        aItem.QuoteIfSpace = True
        aItem.ConcatenateTextValueToPrevText = True
        aItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SyntaxID numbering starts at 7 here, as in the sibling Show lists, so Help ends up with
        ' 8.
        aItem.SyntaxID = 7
        MainListViewItemsEvent.Item(0) = aItem

        Dim bItem As New Form1.MyListviewItemStruct
        bItem.Index = 1
        bItem.NameText = "Help"
        bItem.Switch = "/?"
        bItem.ExecuteOnDBLClick = True
        bItem.PermanentBgColor = globalHelpItemBackgroundColor_
        bItem.IsHelpItem = True
        bItem.SyntaxID = 8
        MainListViewItemsEvent.Item(1) = bItem

        Return MainListViewItemsEvent

    End Function
End Module
