Option Compare Text

Imports VB = Microsoft.VisualBasic


Module WINS_Server
    ''' <summary>
    ''' Menu for netsh wins server: 8 entries in Item(0 To 7), all with SyntaxID 4. Building it also
    ''' builds every sub-menu, including the whole show tree.
    ''' </summary>
    Function InitializeNetshWINSServerData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        tmp.Item = New Form1.MyListviewItemStruct(7) {}
        tmp.Count = 8
        tmp.ExtractDataOfSelectedItemOnly = True
        tmp.CurrentlySelectedItem = -1
        tmp.ParentName = "Netsh WINS Server"

        Dim ttmp, tttmp, ttttmp, tttttmp, ttttttmp, tttttttmp, ttttttttmp, tttttttttmp As Form1.MyListviewItemStruct

        ttmp.NameText = "Add"
        ttmp.Switch = "add"
        ttmp.SyntaxID = 4
        ttmp.Index = 0
        ttmp.SubListviewItems = InitializeNetshWINSServerAddData()
        tmp.Item(0) = ttmp

        tttmp.NameText = "Check"
        tttmp.Switch = "check"
        tttmp.SyntaxID = 4
        tttmp.Index = 1
        tttmp.SubListviewItems = InitializeNetshWINSServerCheckData()
        tmp.Item(1) = tttmp

        ttttmp.NameText = "Delete"
        ttttmp.Switch = "delete"
        ttttmp.SyntaxID = 4
        ttttmp.Index = 2
        ttttmp.SubListviewItems = InitializeNetshWINSServerDeleteData()
        tmp.Item(2) = ttttmp

        tttttmp.NameText = "Dump"
        tttttmp.Switch = "dump"
        tttttmp.SyntaxID = 4
        tttttmp.Index = 3
        tttttmp.ExecuteOnDBLClick = True
        tttttmp.IsLeaf = True
        tttttmp.SubListviewItems = InitializeNetshWINSServerDumpData()
        tmp.Item(3) = tttttmp

        ttttttmp.NameText = "Initiate"
        ttttttmp.Switch = "init"
        ttttttmp.SyntaxID = 4
        ttttttmp.Index = 4
        ttttttmp.SubListviewItems = InitializeNetshWINSServerInitiateData()
        tmp.Item(4) = ttttttmp

        tttttttmp.NameText = "ResetStatistics"
        ' The Switch "reset statistics" is two words; the space is part of the keyword text.
        tttttttmp.Switch = "reset statistics"
        tttttttmp.SyntaxID = 4
        tttttttmp.Index = 5
        tttttttmp.ExecuteOnDBLClick = True
        tttttttmp.IsLeaf = True
        tmp.Item(5) = tttttttmp

        ttttttttmp.NameText = "Set"
        ttttttttmp.Switch = "set"
        ttttttttmp.SyntaxID = 4
        ttttttttmp.Index = 6
        ttttttttmp.SubListviewItems = InitializeNetshWINSServerSetData()
        tmp.Item(6) = ttttttttmp

        tttttttttmp.NameText = "Show"
        tttttttttmp.Switch = "show"
        tttttttttmp.SyntaxID = 4
        tttttttttmp.Index = 7
        tttttttttmp.SubListviewItems = InitializeNetshWINSServerShowData()
        tmp.Item(7) = tttttttttmp

        Return tmp
    End Function
End Module
