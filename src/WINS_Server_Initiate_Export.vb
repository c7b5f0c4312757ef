' Produces the parameter page for Netsh WINS Server Initiate Export: a required file= entry and a
' Help entry. The file entry uses the save-file browse dialog. The page otherwise has the same
' shape as Initiate Import, differing only in the dialog kind.
Option Compare Text
Module WINS_Server_Initiate_Export

    Public Function InitializeNetshWINSServerInitiateExportData() As Form1.MyListviewItemsStruct

        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct

        ' Two slots, 0 and 1, matching Count = 2.
        ReDim MyTempListviewItems.Item(1)
        MyTempListviewItems.Count = 2

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False
        MyTempListviewItems.IsEndOfBranch = True
        MyTempListviewItems.CurrentlySelectedItem = True

        MyTempListviewItems.ParentName = "Netsh WINS Server Initiate Export"


        '***********************************************************
        'Parameters in Mandatory Parameters Section
        '***********************************************************


        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        With Item_0_of_1stCol_InNetshParameter_
            .Index = 0
            .NameText = "File"
            .Switch = "file="
            .InputControlType = 1
            ' Uses the save-file rather than the open-file dialog, the opposite choice to the
            ' Import page.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            ' IsRequired and QuoteIfSpace are both set, making this path the page's one mandatory
            ' value.
            .IsRequired = True
            .QuoteIfSpace = True
            .SyntaxID = 6

        End With
        MyTempListviewItems.Item(0) = Item_0_of_1stCol_InNetshParameter_


        ''****************************************************
        ''Parameters in Optional Parameters Section
        ''****************************************************


        Dim Item_1_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' The Help entry is slot 1 with SyntaxID 7, one past the file entry.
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

        InitializeNetshWINSServerInitiateExportData = MyTempListviewItems

    End Function

End Module
