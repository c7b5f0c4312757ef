' Produces the parameter page for Netsh WINS Server Initiate Pull: a required server= entry for a
' server name or address, then Help. The container sets IsEndOfBranch and CurrentlySelectedItem,
' and leaves ExtractDataOfSelectedItemOnly False like the other parameter pages.
Option Compare Text
Module WINS_Server_Initiate_Pull

    Public Function InitializeNetshWINSServerInitiatePullData() As Form1.MyListviewItemsStruct
        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct
        ' Two slots, 0 and 1, so Count = 2. Index values below must stay equal to these slots.
        ReDim MyTempListviewItems.Item(1)
        MyTempListviewItems.Count = 2

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False
        MyTempListviewItems.IsEndOfBranch = True
        MyTempListviewItems.CurrentlySelectedItem = True

        MyTempListviewItems.ParentName = "Netsh WINS Server Initiate Pull"


        '***********************************************************
        'Parameters in Mandatory Parameters Section
        '***********************************************************
        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' Same flags as the Delete Server page's server= entry: InputControlType 1, QuoteIfSpace,
        ' IsRequired, the group 1 colour and SyntaxID 6.
        With Item_0_of_1stCol_InNetshParameter_
            .Index = 0
            .NameText = "ServerName/IP"
            .Switch = "server="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 6
        End With
        MyTempListviewItems.Item(0) = Item_0_of_1stCol_InNetshParameter_

        ''****************************************************
        ''Parameters in Optional Parameters Section
        ''****************************************************
        Dim Item_1_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' Help is the final slot, Index 1, with SyntaxID 7.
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

        InitializeNetshWINSServerInitiatePullData = MyTempListviewItems


    End Function
End Module
