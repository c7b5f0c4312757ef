' Builds the leaf list for the usn enumdata command, with five entries in order: a file reference
' number, a low USN and a high USN as plain text inputs, a volume or path picked with a folder
' browser, and a help entry. InitializeFSUtilUSNData attaches the result as the SubListviewItems
' of its EnumerateData entry.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtil_USN_EnumerateData

    Public Function InitializeFSUtilUSNEnumerateDataData() As Form1.MyListviewItemsStruct
        'This function initializes the structure of FSUtil USN EnumerateData 
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        ' Count 5 pairs with the ReDim upper bound 4; slots 0 to 4 are then filled in the order
        ' the parameters are listed.
        MyListviewItems.Count = 5
        ReDim MyListviewItems.Item(4)
        MyListviewItems.ExtractDataOfSelectedItemOnly = False
        MyListviewItems.IsEndOfBranch = True
        ' -1 is outside 0 to 4, so no entry starts out selected.
        MyListviewItems.CurrentlySelectedItem = -1

        Dim ItemFileReferenceNumber As New Form1.MyListviewItemStruct
        ItemFileReferenceNumber.Index = 0
        ItemFileReferenceNumber.NameText = "FileReferenceNumber"
        ' The three number items set no Switch, no browse dialog and no QuoteIfSpace, unlike the
        ' path item at slot 3.
        ItemFileReferenceNumber.InputControlType = 1
        ItemFileReferenceNumber.IsRequired = True
        ItemFileReferenceNumber.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemFileReferenceNumber.SyntaxID = 4
        MyListviewItems.Item(0) = ItemFileReferenceNumber

        Dim ItemLowUSN As New Form1.MyListviewItemStruct
        ItemLowUSN.Index = 1
        ItemLowUSN.NameText = "LowUSN"
        ItemLowUSN.InputControlType = 1
        ItemLowUSN.IsRequired = True
        ItemLowUSN.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemLowUSN.SyntaxID = 5
        MyListviewItems.Item(1) = ItemLowUSN

        Dim ItemHighUSN As New Form1.MyListviewItemStruct
        ItemHighUSN.Index = 2
        ItemHighUSN.NameText = "HighUSN"
        ItemHighUSN.InputControlType = 1
        ItemHighUSN.IsRequired = True
        ItemHighUSN.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemHighUSN.SyntaxID = 6
        MyListviewItems.Item(2) = ItemHighUSN

        Dim ItemVolume_PathName As New Form1.MyListviewItemStruct
        ItemVolume_PathName.Index = 3
        ItemVolume_PathName.NameText = "Volume/PathName"
        ItemVolume_PathName.BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
        ItemVolume_PathName.InputControlType = 1
        ItemVolume_PathName.IsRequired = True
        ItemVolume_PathName.QuoteIfSpace = True
        ItemVolume_PathName.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemVolume_PathName.SyntaxID = 7
        MyListviewItems.Item(3) = ItemVolume_PathName

        Dim ItemHelp As New Form1.MyListviewItemStruct
        ItemHelp.Index = 4
        ItemHelp.NameText = "Help"
        ItemHelp.Switch = "/?"
        ItemHelp.ExecuteOnDBLClick = True
        ItemHelp.PermanentBgColor = globalHelpItemBackgroundColor_
        ItemHelp.IsHelpItem = True
        ' Help takes SyntaxID 8, one past the path item, which keeps the IDs consecutive from 4
        ' across the list.
        ItemHelp.SyntaxID = 8
        MyListviewItems.Item(4) = ItemHelp

        Return MyListviewItems
    End Function

End Module
