' Builds the end-of-branch item set for Netsh WINS Server Add Partner from four entries. They are
' a required server IP text entry, an optional NetBIOS text entry, a three-way choice for partner
' type and a help entry. Every entry except help ends its switch in '=' and sets
' ConcatenateTextValueToPrevText and QuoteIfSpace.
Option Compare Text
Option Explicit On
Option Strict On

Module WINS_Server_Add_Partner
    Public Function InitializeNetshWINSServerAddPartnerData() As Form1.MyListviewItemsStruct

        ' Const 4 sets Count and gives ReDim .Item(3), so the entries run from Item(0) to Item(3)
        ' and each Index value matches its position.
        Const Count As Integer = 4

        Dim Data As New Form1.MyListviewItemsStruct

        With Data

            .Count = Count
            ReDim .Item(Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Add Partner"

            With .Item(0)
                .Index = 0
                .NameText = "ServerIP"
                .Switch = "server="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .IsRequired = True
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "NetBIOS"
                .Switch = "netbios="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(2)
                .Index = 2
                .NameText = "PartnerType"
                .Switch = "type="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                ' There are three choices with bound 2, and the value strings follow list
                ' position. 'Both (Default)', the last choice, is therefore paired with 2, not 0.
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
                ' SyntaxID runs 6, 7 and 8 over the input entries, then 9 for help.
                .SyntaxID = 8
            End With

            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With

        End With

        Return Data

    End Function
End Module
