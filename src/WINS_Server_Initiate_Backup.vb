' Produces the parameter page for Netsh WINS Server Initiate Backup. It holds a dir= entry filled
' through a folder browser, a type= entry with a two-item ComboBoxItems list, and a Help entry.
' None of the three is marked IsRequired. The container is marked IsEndOfBranch, with Help in the
' last slot as on the other pages.
Option Compare Text
Module WINS_Server_Initiate_Backup

    Public Function InitializeNetshWINSServerInitiateBackupData() As Form1.MyListviewItemsStruct
        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct
        ' Three slots, 0 through 2, so Count = 3.
        ReDim MyTempListviewItems.Item(2)
        MyTempListviewItems.Count = 3

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False
        MyTempListviewItems.IsEndOfBranch = True
        MyTempListviewItems.CurrentlySelectedItem = True
        MyTempListviewItems.ParentName = "Netsh WINS Server Initiate Backup"

        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct

        With Item_0_of_1stCol_InNetshParameter_
            .Index = 0
            .NameText = "Directory"
            .Switch = "dir="
            .InputControlType = 1
            ' The folder-browser variant of BrowseDialogTypeEnum is chosen because dir= takes a
            ' directory rather than a file.
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .SyntaxID = 6
        End With
        MyTempListviewItems.Item(0) = Item_0_of_1stCol_InNetshParameter_


        Dim Item_1_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct

        With Item_1_of_1stCol_InNetshParameter_
            .Index = 1
            .NameText = "Type"
            .Switch = "type="
            .InputControlType = 4
            .QuoteIfSpace = True

            ' "Full Backup (Default)" pairs with Switch "0" and "Incremental Backup" with "1".
            ' ReDim Item(1) provides the two slots that Count = 2 expects.
            .ComboBoxItems.Count = 2
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Item(0).NameText = "Full Backup (Default)"
            .ComboBoxItems.Item(0).Switch = "0"
            .ComboBoxItems.Item(1).NameText = "Incremental Backup"
            .ComboBoxItems.Item(1).Switch = "1"

            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 7
        End With
        MyTempListviewItems.Item(1) = Item_1_of_1stCol_InNetshParameter_


        Dim Item_1_of_2ndCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        With Item_1_of_2ndCol_InNetshParameter_
            ' Help fills slot 2 with the /? switch, ExecuteOnDBLClick and IsHelpItem.
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True


            .SyntaxID = 7

        End With
        MyTempListviewItems.Item(2) = Item_1_of_2ndCol_InNetshParameter_


        InitializeNetshWINSServerInitiateBackupData = MyTempListviewItems

    End Function

End Module
