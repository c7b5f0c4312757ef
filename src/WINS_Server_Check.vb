' Builds the Netsh WINS Server Check level from three entries: database, name and version. Each
' entry gets a child item set built at once by its module's initializer.
' ExtractDataOfSelectedItemOnly is True here, as at the Add level, while the child sets set it
' False and mark themselves IsEndOfBranch.
Option Compare Text
Option Explicit On
Option Strict On

Module WINS_Server_Check
    Public Function InitializeNetshWINSServerCheckData() As Form1.MyListviewItemsStruct

        Dim Data As New Form1.MyListviewItemsStruct

        With Data


            ReDim .Item(2)

            .Count = 3
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Check"


            With .Item(0)
                .NameText = "Database"
                .Switch = "database"
                .SyntaxID = 5
                .Index = 0
                ' Only the Database entry sets ExecuteOnDBLClick and IsLeaf, although it also
                ' receives a child set. Name and Version set neither flag.
                .ExecuteOnDBLClick = True
                .IsLeaf = True
                .SubListviewItems = WINS_Server_Check_Database.InitializeNetshWINSServerCheckDatabaseData
            End With


            With .Item(1)
                .NameText = "Name"
                .Switch = "name"
                .SyntaxID = 5
                .Index = 1
                .SubListviewItems = WINS_Server_Check_Name.InitializeNetshWINSServerCheckNameData
            End With


            With .Item(2)
                .NameText = "Version"
                .Switch = "version"
                .SyntaxID = 5
                .Index = 2
                .SubListviewItems = WINS_Server_Check_Version.InitializeNetshWINSServerCheckVersionData
            End With


        End With

        Return Data

    End Function
End Module
