' Produces the parameter page for Netsh WINS Server Delete Records. It holds required minver= and
' maxver= entries, an op= entry with a two-item ComboBoxItems list, and a Help entry. The items
' fill slots 0 to 3 with SyntaxID 6 to 9 in the same order, and the container is marked
' IsEndOfBranch.
Option Compare Text
Module WINS_Server_Delete_Records

    Public Function InitializeNetshWINSServerDeleteRecordsData() As Form1.MyListviewItemsStruct
        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct
        ' Slots 0 through 3 give Count = 4.
        ReDim MyTempListviewItems.Item(3)
        MyTempListviewItems.Count = 4

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False
        MyTempListviewItems.IsEndOfBranch = True
        MyTempListviewItems.CurrentlySelectedItem = True
        MyTempListviewItems.ParentName = "Netsh WINS Server Delete Records"


        '***********************************************************
        'Parameters in Mandatory Parameters Section
        '***********************************************************
        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' MinVersions comes first and MaxVersions second here. The PullRange page lists them the
        ' other way round.
        With Item_0_of_1stCol_InNetshParameter_
            .Index = 0
            .NameText = "MinVersions"
            .Switch = "minver="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .IsRequired = True
            .SyntaxID = 6
        End With
        MyTempListviewItems.Item(0) = Item_0_of_1stCol_InNetshParameter_

        ' Same settings as the minver= entry except for the switch and SyntaxID 7.
        Dim Item_1_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        With Item_1_of_1stCol_InNetshParameter_
            .Index = 1
            .NameText = "MaxVersions"
            .Switch = "maxver="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .IsRequired = True
            .SyntaxID = 7
        End With
        MyTempListviewItems.Item(1) = Item_1_of_1stCol_InNetshParameter_


        Dim Item_2_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        With Item_2_of_1stCol_InNetshParameter_
            .Index = 2
            .NameText = "Option"
            .Switch = "op="
            .InputControlType = 4
            .QuoteIfSpace = True
            ' Count 2 and ReDim Item(1) describe the same two entries. Delete is listed first here
            ' with Switch "0". That is the reverse of the Owners page, where "0" is labelled as
            ' the tombstone default, so the label paired with each op= value differs between the
            ' two pages.
            .ComboBoxItems.Count = 2
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Item(0).NameText = "Delete (Default)"
            .ComboBoxItems.Item(0).Switch = "0"
            .ComboBoxItems.Item(1).NameText = "Tombestone"
            .ComboBoxItems.Item(1).Switch = "1"

            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 8
        End With
        MyTempListviewItems.Item(2) = Item_2_of_1stCol_InNetshParameter_


        ''****************************************************
        ''Parameters in Optional Parameters Section
        ''****************************************************
        Dim Item_1_of_2ndCol_InNetshParameter_ As New Form1.MyListviewItemStruct

        With Item_1_of_2ndCol_InNetshParameter_
            ' The Help entry takes the last slot, Index 3, which matches its position rather than
            ' its variable name.
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
        MyTempListviewItems.Item(3) = Item_1_of_2ndCol_InNetshParameter_

        InitializeNetshWINSServerDeleteRecordsData = MyTempListviewItems

    End Function

End Module
