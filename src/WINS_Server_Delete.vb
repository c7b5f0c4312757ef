' Builds the menu level for Netsh WINS Server Delete, a six-entry list. Each entry holds a display
' name, a lowercase keyword, SyntaxID 5 and the child list returned by the matching
' InitializeNetshWINSServerDelete...Data function. Every one of those child initializers is called
' here, so the whole subtree for this command exists as soon as this function returns. Option
' Compare Text makes string comparisons case-insensitive, but this module only assigns strings.
Option Compare Text
Module WINS_Server_Delete

    Public Function InitializeNetshWINSServerDeleteData() As Form1.MyListviewItemsStruct

        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct
        ' ReDim Item(5) creates slots 0 through 5, so Count is 6. Adding an entry means raising
        ' both together and giving the new entry the next Index.
        ReDim MyTempListviewItems.Item(5)
        MyTempListviewItems.Count = 6

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = True
        MyTempListviewItems.CurrentlySelectedItem = True

        MyTempListviewItems.ParentName = "Netsh WINS Server Delete"

        MyTempListviewItems.Item(0).NameText = "Name"
        MyTempListviewItems.Item(0).Switch = "name"
        MyTempListviewItems.Item(0).SyntaxID = 5
        MyTempListviewItems.Item(0).Index = 0
        ' Each Index equals its array slot. SubListviewItems is filled immediately from that
        ' subcommand's own initializer.
        MyTempListviewItems.Item(0).SubListviewItems = InitializeNetshWINSServerDeleteNameData()

        MyTempListviewItems.Item(1).NameText = "Owners"
        MyTempListviewItems.Item(1).Switch = "owners"
        MyTempListviewItems.Item(1).SyntaxID = 5
        MyTempListviewItems.Item(1).Index = 1
        MyTempListviewItems.Item(1).SubListviewItems = InitializeNetshWINSServerDeleteOwnersData()


        MyTempListviewItems.Item(2).NameText = "Partner"
        MyTempListviewItems.Item(2).Switch = "partner"
        MyTempListviewItems.Item(2).SyntaxID = 5
        MyTempListviewItems.Item(2).Index = 2
        ' Partner is the only entry here that gets ExecuteOnDBLClick and IsLeaf. The other five
        ' set only their name, switch, SyntaxID, index and child list.
        MyTempListviewItems.Item(2).ExecuteOnDBLClick = True
        MyTempListviewItems.Item(2).IsLeaf = True
        MyTempListviewItems.Item(2).SubListviewItems = InitializeNetshWINSServerDeletePartnerData()


        MyTempListviewItems.Item(3).NameText = "PGServer"
        MyTempListviewItems.Item(3).Switch = "pgserver"
        MyTempListviewItems.Item(3).SyntaxID = 5
        MyTempListviewItems.Item(3).Index = 3
        MyTempListviewItems.Item(3).SubListviewItems = InitializeNetshWINSServerDeletePGServerData()


        MyTempListviewItems.Item(4).NameText = "PNGServer"
        MyTempListviewItems.Item(4).Switch = "pngserver"
        MyTempListviewItems.Item(4).SyntaxID = 5
        MyTempListviewItems.Item(4).Index = 4
        MyTempListviewItems.Item(4).SubListviewItems = InitializeNetshWINSServerDeletePNGServerData()


        MyTempListviewItems.Item(5).NameText = "Records"
        MyTempListviewItems.Item(5).Switch = "records"
        MyTempListviewItems.Item(5).SyntaxID = 5
        MyTempListviewItems.Item(5).Index = 5
        MyTempListviewItems.Item(5).SubListviewItems = InitializeNetshWINSServerDeleteRecordsData()

        InitializeNetshWINSServerDeleteData = MyTempListviewItems

    End Function

End Module
