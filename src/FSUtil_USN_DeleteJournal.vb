' Builds the leaf list for the usn deletejournal command: a required flag picked from two choices,
' a required volume or path, and a help entry. The flag item carries its own nested ComboBoxItems
' list, whose entries hold the switch each choice contributes.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtil_USN_DeleteJournal

    Public Function InitializeFSUtilUSNDeleteJournalData() As Form1.MyListviewItemsStruct
        'This function initializes the structure of FSUtil USN DeleteJournal 
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        MyListviewItems.Count = 3
        ReDim MyListviewItems.Item(2)
        MyListviewItems.ExtractDataOfSelectedItemOnly = False
        MyListviewItems.IsEndOfBranch = True
        MyListviewItems.CurrentlySelectedItem = -1

        Dim ItemFlag As New Form1.MyListviewItemStruct
        ItemFlag.Index = 0
        ItemFlag.NameText = "Flag"
        ' InputControlType 4, with the ComboBoxItems filled below, sets this item apart from the
        ' text items that use 1; it is the only item in these files with choices.
        ItemFlag.InputControlType = 4
        ' As with the outer list, Count 2 must match the ReDim upper bound 1, so both choices,
        ' Delete as /d and Notify as /n, have slots.
        ItemFlag.ComboBoxItems.Count = 2
        ReDim ItemFlag.ComboBoxItems.Item(1)
        ItemFlag.ComboBoxItems.Item(0).NameText = "Delete"
        ItemFlag.ComboBoxItems.Item(0).Switch = "/d"
        ItemFlag.ComboBoxItems.Item(1).NameText = "Notify"
        ItemFlag.ComboBoxItems.Item(1).Switch = "/n"
        ItemFlag.IsRequired = True
        ItemFlag.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemFlag.SyntaxID = 4
        MyListviewItems.Item(0) = ItemFlag

        Dim ItemVolume_PathName As New Form1.MyListviewItemStruct
        ItemVolume_PathName.Index = 1
        ItemVolume_PathName.NameText = "Volume/PathName"
        ItemVolume_PathName.BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
        ItemVolume_PathName.InputControlType = 1
        ItemVolume_PathName.IsRequired = True
        ItemVolume_PathName.QuoteIfSpace = True
        ItemVolume_PathName.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemVolume_PathName.SyntaxID = 5
        MyListviewItems.Item(1) = ItemVolume_PathName

        Dim ItemHelp As New Form1.MyListviewItemStruct
        ItemHelp.Index = 2
        ItemHelp.NameText = "Help"
        ItemHelp.Switch = "/?"
        ItemHelp.ExecuteOnDBLClick = True
        ItemHelp.PermanentBgColor = globalHelpItemBackgroundColor_
        ItemHelp.IsHelpItem = True
        ItemHelp.SyntaxID = 6
        MyListviewItems.Item(2) = ItemHelp

        Return MyListviewItems
    End Function

End Module
