' Builds the menu description for the Netsh WINS Server Add level as four entries. Each entry
' carries a display name, a switch word and a nested item set produced by another module's
' initializer. Calling this function runs all four child initializers, so the whole Add subtree is
' filled in one pass.
Option Compare Text
Option Explicit On
Option Strict On

Module WINS_Server_Add
    Public Function InitializeNetshWINSServerAddData() As Form1.MyListviewItemsStruct

        Dim Data As New Form1.MyListviewItemsStruct

        With Data

            ' ReDim .Item(3) yields slots 0 through 3, which is why Count is set to 4 below. The
            ' literal and the bound must be changed together.
            ReDim .Item(3)

            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Add"


            With .Item(0)
                .NameText = "Name"
                .Switch = "name"
                .SyntaxID = 5
                .Index = 0
                .SubListviewItems = WINS_Server_Add_Name.InitializeNetshWINSServerAddNameData
            End With


            With .Item(1)
                .NameText = "Partner"
                .Switch = "partner"
                .SyntaxID = 5
                .Index = 1
                .SubListviewItems = WINS_Server_Add_Partner.InitializeNetshWINSServerAddPartnerData
            End With

            With .Item(2)
                .NameText = "PGServer"
                .Switch = "pgserver"
                .SyntaxID = 5
                .Index = 2
                .SubListviewItems = WINS_Server_Add_PGServer.InitializeNetshWINSServerAddPGServerData
            End With

            With .Item(3)
                .NameText = "PNGServer"
                .Switch = "pngserver"
                .SyntaxID = 5
                .Index = 3
                .SubListviewItems = WINS_Server_Add_PNGServer.InitializeNetshWINSServerAddPNGServerData
            End With

        End With

        Return Data

    End Function
End Module
