' Produces the parameter page for Netsh WINS Server Delete PNGServer, with the same shape as the
' PGServer page: a required servers= entry, then Help. The container is marked IsEndOfBranch and
' sets ExtractDataOfSelectedItemOnly False, the reverse of the Delete menu's setting.
Option Compare Text
Module WINS_Server_Delete_PNGServer

    Public Function InitializeNetshWINSServerDeletePNGServerData() As Form1.MyListviewItemsStruct


        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct
        ' Item(1) yields slots 0 and 1, and Count = 2 must stay in step if an entry is added.
        ReDim MyTempListviewItems.Item(1)
        MyTempListviewItems.Count = 2

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False
        MyTempListviewItems.IsEndOfBranch = True
        MyTempListviewItems.CurrentlySelectedItem = True
        MyTempListviewItems.ParentName = "Netsh WINS Server Delete PNGServer"


        '***********************************************************
        'Parameters in Mandatory Parameters Section
        '***********************************************************
        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' The servers= entry uses InputControlType 1 and the group 1 colour, and is flagged
        ' IsRequired and QuoteIfSpace.
        With Item_0_of_1stCol_InNetshParameter_
            .Index = 0
            .NameText = "Servers"
            .Switch = "servers="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .IsRequired = True
            .SyntaxID = 6
        End With
        MyTempListviewItems.Item(0) = Item_0_of_1stCol_InNetshParameter_


        ''****************************************************
        ''Parameters in Optional Parameters Section
        ''****************************************************
        Dim Item_1_of_2ndCol_InNetshParameter_ As New Form1.MyListviewItemStruct


        ' Help sits in the final slot with Index 1 and SyntaxID 7, following the servers entry's
        ' 6.
        With Item_1_of_2ndCol_InNetshParameter_
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7

        End With
        MyTempListviewItems.Item(1) = Item_1_of_2ndCol_InNetshParameter_


        InitializeNetshWINSServerDeletePNGServerData = MyTempListviewItems

    End Function

End Module
