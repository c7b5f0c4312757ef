' Builds the leaf list for the usn createjournal command. It holds a maximum size and an
' allocation delta, each entered as text after a switch ending in '=', then a required volume or
' path chosen through a folder browser, and finally a help entry. InitializeFSUtilUSNData attaches
' the list to its CreateJournal entry.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtil_USN_CreateJournal

    Public Function InitializeFSUtilUSNCreateJournalData() As Form1.MyListviewItemsStruct
        'This function initializes the structure of FSUtil USN CreateJournal 
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        MyListviewItems.Count = 4
        ReDim MyListviewItems.Item(3)
        MyListviewItems.ExtractDataOfSelectedItemOnly = False
        MyListviewItems.IsEndOfBranch = True
        MyListviewItems.CurrentlySelectedItem = -1

        Dim ItemMaximumSize As New Form1.MyListviewItemStruct
        ItemMaximumSize.Index = 0
        ItemMaximumSize.NameText = "MaximumSize"
        ' Unlike the path item, the two size items pair a Switch ending in '=' with
        ' ConcatenateTextValueToPrevText, a pairing no other file here uses.
        ItemMaximumSize.Switch = "m="
        ItemMaximumSize.InputControlType = 1
        ItemMaximumSize.ConcatenateTextValueToPrevText = True
        ItemMaximumSize.IsRequired = True
        ItemMaximumSize.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemMaximumSize.SyntaxID = 4
        MyListviewItems.Item(0) = ItemMaximumSize

        Dim ItemAllocationDelta As New Form1.MyListviewItemStruct
        ItemAllocationDelta.Index = 1
        ItemAllocationDelta.NameText = "AllocationDelta"
        ItemAllocationDelta.Switch = "a="
        ItemAllocationDelta.InputControlType = 1
        ItemAllocationDelta.IsRequired = True
        ItemAllocationDelta.ConcatenateTextValueToPrevText = True
        ItemAllocationDelta.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemAllocationDelta.SyntaxID = 5
        MyListviewItems.Item(1) = ItemAllocationDelta

        Dim ItemVolume_PathName As New Form1.MyListviewItemStruct
        ItemVolume_PathName.Index = 2
        ItemVolume_PathName.NameText = "Volume/PathName"
        ' Path items get a folder browser and QuoteIfSpace, and every item with a BrowseDialogType
        ' in these files sets QuoteIfSpace as well.
        ItemVolume_PathName.BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
        ItemVolume_PathName.InputControlType = 1
        ItemVolume_PathName.IsRequired = True
        ItemVolume_PathName.QuoteIfSpace = True
        ItemVolume_PathName.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemVolume_PathName.SyntaxID = 6
        MyListviewItems.Item(2) = ItemVolume_PathName

        Dim ItemHelp As New Form1.MyListviewItemStruct
        ItemHelp.Index = 3
        ItemHelp.NameText = "Help"
        ItemHelp.Switch = "/?"
        ' Help is the only item in this list not marked IsRequired, and it takes the last
        ' SyntaxID, 7.
        ItemHelp.ExecuteOnDBLClick = True
        ItemHelp.PermanentBgColor = globalHelpItemBackgroundColor_
        ItemHelp.IsHelpItem = True
        ItemHelp.SyntaxID = 7
        MyListviewItems.Item(3) = ItemHelp

        Return MyListviewItems
    End Function

End Module
