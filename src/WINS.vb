' Builds the top-level "Netsh WINS" list of two rows, "Dump" and "Server", each carrying in
' SubListviewItems a child list from its own initializer. Unlike the leaf lists, it leaves
' IsEndOfBranch unset and gives a ParentName.
Option Compare Text

Imports VB = Microsoft.VisualBasic


Module WINS
    Function InitializeNetshWINSData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        ' The (1) sets the upper bound, so the array has two slots, 0 and 1, matching Count 2.
        tmp.Item = New Form1.MyListviewItemStruct(1) {}
        tmp.Count = 2
        ' True here, while every leaf list in these files sets it to False.
        tmp.ExtractDataOfSelectedItemOnly = True
        tmp.CurrentlySelectedItem = -1
        tmp.ParentName = "Netsh WINS"
        Dim dumpItem, serverItem As Form1.MyListviewItemStruct

        dumpItem.NameText = "Dump"
        dumpItem.Switch = "dump"
        dumpItem.SyntaxID = 3
        dumpItem.Index = 0
        ' Only the Dump row sets ExecuteOnDBLClick; the Server row leaves it unassigned.
        dumpItem.ExecuteOnDBLClick = True
        dumpItem.SubListviewItems = InitializeNetshWINSDumpData()
        tmp.Item(0) = dumpItem

        serverItem.NameText = "Server"
        serverItem.Switch = "server"
        serverItem.SyntaxID = 3
        serverItem.Index = 1
        serverItem.SubListviewItems = InitializeNetshWINSServerData()
        tmp.Item(1) = serverItem

        Return tmp
    End Function
End Module
