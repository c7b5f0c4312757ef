' Builds a terminal option list of three items: a required script file path, an optional output
' file and a help switch. The two path items use OpenFileDialog and SaveFileDialog respectively.
' The help item is styled with the separate help background color instead of the group color.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Script
    Public Function InitializeDiskpartScriptData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        myTmpListviewItems.Count = 3
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 0
        myTmpListviewItem.NameText = "ScriptName"
        ' '/s' has no '=' and no concatenate flag, unlike the size and disk items in the other
        ' lists.
        myTmpListviewItem.Switch = "/s"
        myTmpListviewItem.BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        myTmpListviewItem.IsRequired = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 4
        myTmpListviewItems.Item(0) = myTmpListviewItem

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 1
        myTmpListviewItem.NameText = "OutputToFile"
        ' Unlike ScriptName, this item is not required, and it offers a save dialog for choosing
        ' the target file.
        myTmpListviewItem.Switch = ">"
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        myTmpListviewItem.QuoteIfSpace = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 5
        myTmpListviewItems.Item(1) = myTmpListviewItem

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 2
        myTmpListviewItem.NameText = "Help"
        myTmpListviewItem.Switch = "/?"
        ' The help item sets neither InputControlType nor QuoteIfSpace, so the Nothing reset
        ' leaves them at zero and False.
        myTmpListviewItem.ExecuteOnDBLClick = True
        myTmpListviewItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        myTmpListviewItem.IsHelpItem = True
        myTmpListviewItem.SyntaxID = 6
        myTmpListviewItems.Item(2) = myTmpListviewItem

        InitializeDiskpartScriptData = myTmpListviewItems
    End Function
End Module
