' Builds the leaf list for the usn readdata command: a required file name picked through an
' open-file dialog, then the help entry. It returns the list for InitializeFSUtilUSNData to place
' under ReadData.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtil_USN_ReadData

    Public Function InitializeFSUtilUSNReadDataData() As Form1.MyListviewItemsStruct
        'This function initializes the structure of FSUtil USN ReadData 
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        ' Count 2 matches the two slots, 0 and 1, made by the ReDim.
        MyListviewItems.Count = 2
        ReDim MyListviewItems.Item(1)
        MyListviewItems.ExtractDataOfSelectedItemOnly = False
        MyListviewItems.IsEndOfBranch = True
        MyListviewItems.CurrentlySelectedItem = -1

        Dim ItemFileName As New Form1.MyListviewItemStruct
        ItemFileName.Index = 0
        ItemFileName.NameText = "FileName"
        ' A file, not a folder, is browsed for here, unlike the path items of the other usn leaf
        ' lists; QuoteIfSpace still applies.
        ItemFileName.BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
        ItemFileName.InputControlType = 1
        ItemFileName.QuoteIfSpace = True
        ItemFileName.IsRequired = True
        ItemFileName.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemFileName.SyntaxID = 4
        MyListviewItems.Item(0) = ItemFileName

        Dim ItemHelp As New Form1.MyListviewItemStruct
        ItemHelp.Index = 1
        ItemHelp.NameText = "Help"
        ItemHelp.Switch = "/?"
        ItemHelp.ExecuteOnDBLClick = True
        ItemHelp.PermanentBgColor = globalHelpItemBackgroundColor_
        ItemHelp.IsHelpItem = True
        ItemHelp.SyntaxID = 5
        MyListviewItems.Item(1) = ItemHelp

        Return MyListviewItems
    End Function

End Module
