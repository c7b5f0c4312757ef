' Produces the parameter page for Netsh WINS Server Initiate Import: a required file= entry picked
' through the open-file browse dialog, then a Help entry. It mirrors the Export page except for
' the dialog kind. The container is marked IsEndOfBranch.
Option Compare Text
Module WINS_Server_Initiate_Import

    Public Function InitializeNetshWINSServerInitiateImportData() As Form1.MyListviewItemsStruct

        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct
        ' ReDim Item(1) yields slots 0 and 1, so Count is 2.
        ReDim MyTempListviewItems.Item(1)
        MyTempListviewItems.Count = 2

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False
        MyTempListviewItems.IsEndOfBranch = True
        MyTempListviewItems.CurrentlySelectedItem = True

        MyTempListviewItems.ParentName = "Netsh WINS Server Initiate Import"


        '***********************************************************
        'Parameters in Mandatory Parameters Section
        '***********************************************************

        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        With Item_0_of_1stCol_InNetshParameter_
            .Index = 0
            .NameText = "File"
            .Switch = "file="
            .InputControlType = 1
            ' Uses the open-file rather than the save-file dialog, the reverse of the Export page.
            ' IsRequired and QuoteIfSpace are also set on this entry.
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .QuoteIfSpace = True
            .SyntaxID = 6

        End With
        MyTempListviewItems.Item(0) = Item_0_of_1stCol_InNetshParameter_


        ''****************************************************
        ''Parameters in Optional Parameters Section
        ''****************************************************

        Dim Item_1_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' Help takes slot 1 and SyntaxID 7, with the /? switch and the help background colour.
        With Item_1_of_1stCol_InNetshParameter_
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7

        End With
        MyTempListviewItems.Item(1) = Item_1_of_1stCol_InNetshParameter_

        InitializeNetshWINSServerInitiateImportData = MyTempListviewItems

    End Function

End Module
