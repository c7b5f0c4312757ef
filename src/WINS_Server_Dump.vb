' Produces the parameter page for Netsh WINS Server Dump: one entry naming an output file through
' a save-file browse dialog, and a Help entry. Neither entry is marked IsRequired. The container
' sets IsEndOfBranch and CurrentlySelectedItem, as the other parameter pages do.
Option Compare Text
Module WINS_Server_Dump

    Public Function InitializeNetshWINSServerDumpData() As Form1.MyListviewItemsStruct

        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct

        ' Two slots, 0 and 1, hence Count = 2.
        ReDim MyTempListviewItems.Item(1)
        MyTempListviewItems.Count = 2

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False
        MyTempListviewItems.IsEndOfBranch = True
        MyTempListviewItems.CurrentlySelectedItem = True

        MyTempListviewItems.ParentName = "Netsh WINS Server Dump"


        '***********************************************************
        'Parameters in Mandatory Parameters Section
        '***********************************************************
        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        With Item_0_of_1stCol_InNetshParameter_
            .Index = 0
            .NameText = "OutputToFile"
            ' The switch is the command-shell output redirection operator with a trailing space.
            ' The other pages use a keyword= pair instead.
            .Switch = "> "
            .InputControlType = 1
            ' BrowseDialogType selects the save-file variant, since the path names a file to be
            ' written. QuoteIfSpace is also set for this path.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 6
        End With
        MyTempListviewItems.Item(0) = Item_0_of_1stCol_InNetshParameter_

        ''****************************************************
        ''Parameters in Optional Parameters Section
        ''****************************************************
        Dim Item_1_of_2ndCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' Help is slot 1, with the /? switch and the help background colour.
        With Item_1_of_2ndCol_InNetshParameter_
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 6
        End With
        MyTempListviewItems.Item(1) = Item_1_of_2ndCol_InNetshParameter_


        InitializeNetshWINSServerDumpData = MyTempListviewItems


    End Function
End Module
