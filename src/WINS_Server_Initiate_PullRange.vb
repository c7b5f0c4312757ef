' Produces the parameter page for Netsh WINS Server Initiate PullRange: four required entries
' (owner=, server=, maxver= and minver=), then a Help entry. Each of the four uses
' InputControlType 1, QuoteIfSpace, ConcatenateTextValueToPrevText and the group 1 colour.
' SyntaxID rises from 6 to 10 across the five slots.
Option Compare Text
Module WINS_Server_Initiate_PullRange

    Public Function InitializeNetshWINSServerInitiatePullRangeData() As Form1.MyListviewItemsStruct
        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct
        ' ReDim Item(4) gives slots 0 through 4, so Count must be 5. Inserting an entry means
        ' renumbering every later Index to keep each Index equal to its slot.
        ReDim MyTempListviewItems.Item(4)
        MyTempListviewItems.Count = 5

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False
        MyTempListviewItems.IsEndOfBranch = True
        MyTempListviewItems.CurrentlySelectedItem = True
        MyTempListviewItems.ParentName = "Netsh WINS Server Initiate PullRange"

        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' Owner is slot 0 and is required, like every other non-Help entry on this page.
        With Item_0_of_1stCol_InNetshParameter_
            .Index = 0
            .NameText = "Owner"
            .Switch = "owner="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .IsRequired = True
            .SyntaxID = 6
        End With
        MyTempListviewItems.Item(0) = Item_0_of_1stCol_InNetshParameter_


        Dim Item_1_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' The server= entry here is required, as on the Pull page.
        With Item_1_of_1stCol_InNetshParameter_
            .Index = 1
            .NameText = "Server"
            .Switch = "server="
            .InputControlType = 1

            .QuoteIfSpace = True
            .IsRequired = True

            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_


            .SyntaxID = 7
        End With
        MyTempListviewItems.Item(1) = Item_1_of_1stCol_InNetshParameter_


        ' maxver= is placed before minver= on this page, while the Delete Records page puts
        ' minver= first.
        Dim Item_2_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        With Item_2_of_1stCol_InNetshParameter_
            .Index = 2
            .NameText = "MaxVersions"
            .Switch = "maxver="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .IsRequired = True

            .SyntaxID = 8
        End With
        MyTempListviewItems.Item(2) = Item_2_of_1stCol_InNetshParameter_


        ' minver= takes slot 3 and SyntaxID 9.
        Dim Item_3_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        With Item_3_of_1stCol_InNetshParameter_
            .Index = 3
            .NameText = "MinVersions"
            .Switch = "minver="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .IsRequired = True

            .SyntaxID = 9
        End With
        MyTempListviewItems.Item(3) = Item_3_of_1stCol_InNetshParameter_


        ''****************************************************
        ''Parameters in Optional Parameters Section
        ''****************************************************
        Dim Item_1_of_2ndCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' Help ends the list at slot 4, despite the variable name, with SyntaxID 10.
        With Item_1_of_2ndCol_InNetshParameter_
            .Index = 4
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True


            .SyntaxID = 10
        End With
        MyTempListviewItems.Item(4) = Item_1_of_2ndCol_InNetshParameter_

        InitializeNetshWINSServerInitiatePullRangeData = MyTempListviewItems

    End Function

End Module
