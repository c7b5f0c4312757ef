' Produces the parameter page for Netsh WINS Server Delete Partner. In slot order it holds a
' server= entry, a type= entry with a three-item ComboBoxItems list, a confirm=y entry and a Help
' entry. SyntaxID runs from 6 through 9 across the four items. Only the Confirm entry is marked
' IsRequired; the server and type entries carry the group 1 colour without that flag.
Option Compare Text
Module WINS_Server_Delete_Partner

    Public Function InitializeNetshWINSServerDeletePartnerData() As Form1.MyListviewItemsStruct

        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct


        ' Four slots, 0 through 3, hence Count = 4.
        ReDim MyTempListviewItems.Item(3)
        MyTempListviewItems.Count = 4

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False
        MyTempListviewItems.IsEndOfBranch = True
        MyTempListviewItems.CurrentlySelectedItem = True
        MyTempListviewItems.ParentName = "Netsh WINS Server Delete Partner"


        '***********************************************************
        'Parameters in Mandatory Parameters Section
        '***********************************************************
        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct

        ' ServerIP has QuoteIfSpace but no IsRequired flag, unlike the servers= entries on the
        ' PGServer and PNGServer pages.
        With Item_0_of_1stCol_InNetshParameter_
            .Index = 0
            .NameText = "ServerIP"
            .Switch = "server="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .SyntaxID = 6
        End With
        MyTempListviewItems.Item(0) = Item_0_of_1stCol_InNetshParameter_


        Dim Item_1_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        With Item_1_of_1stCol_InNetshParameter_
            .Index = 1
            .NameText = "PartnerType"
            .Switch = "type="
            .InputControlType = 4
            .QuoteIfSpace = True

            ' The three choices pair the labels Pull, Push and Both with the Switch strings "0",
            ' "1" and "2". The "(Default)" mark lives only in the last label, not in any flag.
            ' ReDim Item(2) supplies exactly the three slots that Count states.
            .ComboBoxItems.Count = 3
            ReDim .ComboBoxItems.Item(2)

            .ComboBoxItems.Item(0).NameText = "Pull"
            .ComboBoxItems.Item(0).Switch = "0"

            .ComboBoxItems.Item(1).NameText = "Push"
            .ComboBoxItems.Item(1).Switch = "1"

            .ComboBoxItems.Item(2).NameText = "Both (Default)"
            .ComboBoxItems.Item(2).Switch = "2"

            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7

        End With
        MyTempListviewItems.Item(1) = Item_1_of_1stCol_InNetshParameter_


        Dim Item_2_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        With Item_2_of_1stCol_InNetshParameter_
            .Index = 2
            .NameText = "Confirm"
            ' The Switch already contains the value y. This entry uses InputControlType 2, while
            ' the other entries on this page use 1 or 4.
            .Switch = "confirm=y"
            .InputControlType = 2
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        MyTempListviewItems.Item(2) = Item_2_of_1stCol_InNetshParameter_


        ''****************************************************
        ''Parameters in Optional Parameters Section
        ''****************************************************
        Dim Item_1_of_2ndCol_InNetshParameter_ As New Form1.MyListviewItemStruct

        With Item_1_of_2ndCol_InNetshParameter_
            ' Despite the variable name, this Help entry is stored in slot 3. Index must match the
            ' slot it is stored in.
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"

            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9

        End With
        MyTempListviewItems.Item(3) = Item_1_of_2ndCol_InNetshParameter_

        InitializeNetshWINSServerDeletePartnerData = MyTempListviewItems

    End Function

End Module
