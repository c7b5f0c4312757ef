Option Compare Text

Imports VB = Microsoft.VisualBasic


Module WINS
    ''' <summary>
    ''' Top of the WINS tree. Calling this builds the server menu and, through it, every table
    ''' below.
    ''' </summary>
    Function InitializeNetshWINSData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        ' (1) gives upper bound 1, so two slots, matching Count 2.
        tmp.Item = New Form1.MyListviewItemStruct(1) {}
        tmp.Count = 2
        tmp.ExtractDataOfSelectedItemOnly = True
        tmp.CurrentlySelectedItem = -1
        tmp.ParentName = "Netsh WINS"
        Dim ttmp, tttmp As Form1.MyListviewItemStruct

        ttmp.NameText = "Dump"
        ttmp.Switch = "dump"
        ttmp.SyntaxID = 3
        ttmp.Index = 0
        ttmp.ExecuteOnDBLClick = True
        ttmp.SubListviewItems = InitializeNetshWINSDumpData()
        tmp.Item(0) = ttmp

        tttmp.NameText = "Server"
        tttmp.Switch = "server"
        tttmp.SyntaxID = 3
        tttmp.Index = 1
        tttmp.SubListviewItems = InitializeNetshWINSServerData()
        tmp.Item(1) = tttmp

        Return tmp
    End Function
End Module
