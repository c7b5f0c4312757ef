' Produces the parameter page for Netsh WINS Server Delete Server: a required server= entry for a
' server name or address, then Help. Its shape matches the PGServer page. It has two slots with
' SyntaxID 6 and 7, sets IsEndOfBranch, and leaves ExtractDataOfSelectedItemOnly False.
Option Compare Text
Module WINS_Server_Delete_Server

    Public Function InitializeNetshWINSServerDeleteServerData() As Form1.MyListviewItemsStruct
        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct

        ' Item(1) gives two slots, 0 and 1, so Count is 2. Any extra entry needs both values
        ' raised and the next Index assigned.
        ReDim MyTempListviewItems.Item(1)
        MyTempListviewItems.Count = 2

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False
        MyTempListviewItems.IsEndOfBranch = True
        MyTempListviewItems.CurrentlySelectedItem = True
        MyTempListviewItems.ParentName = "Netsh WINS Server Delete Server"


        '***********************************************************
        'Parameters in Mandatory Parameters Section
        '***********************************************************
        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' Uses InputControlType 1 with QuoteIfSpace and IsRequired, drawn in the group 1
        ' background colour.
        With Item_0_of_1stCol_InNetshParameter_
            .Index = 0
            .NameText = "ServerName/IP"
            .Switch = "server="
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

        ' Help uses the /? switch, ExecuteOnDBLClick and IsHelpItem, and fills the last slot.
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

        InitializeNetshWINSServerDeleteServerData = MyTempListviewItems

    End Function

End Module
