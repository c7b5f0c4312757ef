' Builds the leaf list for the volume dismount command, with the same two entries as the diskfree
' list: a required volume or path from a folder browser, and a help entry.
' InitializeFSUtilVolumeData places the list under Dismount.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtil_Volume_Dismount

    Public Function InitializeFSUtilVolumeDismountData() As Form1.MyListviewItemsStruct
        'This function initializes the structure of FSUtil Volume Dismount 
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        MyListviewItems.Count = 2
        ReDim MyListviewItems.Item(1)
        MyListviewItems.ExtractDataOfSelectedItemOnly = False
        MyListviewItems.IsEndOfBranch = True
        ' -1 refers to neither slot 0 nor slot 1, so nothing starts out selected.
        MyListviewItems.CurrentlySelectedItem = -1

        Dim ItemVolume_PathName As New Form1.MyListviewItemStruct
        ItemVolume_PathName.Index = 0
        ItemVolume_PathName.NameText = "Volume/PathName"
        ItemVolume_PathName.BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
        ItemVolume_PathName.InputControlType = 1
        ItemVolume_PathName.QuoteIfSpace = True
        ItemVolume_PathName.IsRequired = True
        ItemVolume_PathName.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SyntaxID 4 and 5 match the values the diskfree list uses for the same two positions.
        ItemVolume_PathName.SyntaxID = 4
        MyListviewItems.Item(0) = ItemVolume_PathName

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
