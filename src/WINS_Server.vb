Option Compare Text

Imports VB = Microsoft.VisualBasic


Module WINS_Server
    ''' <summary>
    ''' Menu for netsh wins server: 8 entries in Item(0 To 7), all with SyntaxID 4. Building it also
    ''' builds every sub-menu, including the whole show tree.
    ''' </summary>
    Function InitializeNetshWINSServerData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        ' Upper bound 7 gives eight slots, matching Count 8; each entry's Index below equals its
        ' slot.
        tmp.Item = New Form1.MyListviewItemStruct(7) {}
        tmp.Count = 8
        ' True marks this as a menu of sub-commands, the opposite of the option tables, which set
        ' False and IsEndOfBranch True.
        tmp.ExtractDataOfSelectedItemOnly = True
        tmp.CurrentlySelectedItem = -1
        tmp.ParentName = "Netsh WINS Server"

        ' All eight entries use SyntaxID 4 and a lowercase netsh keyword in Switch.
        Dim addItem, checkItem, deleteItem, dumpItem, initiateItem, resetStatisticsItem, setItem, showItem As Form1.MyListviewItemStruct

        addItem.NameText = "Add"
        addItem.Switch = "add"
        addItem.SyntaxID = 4
        addItem.Index = 0
        ' Each SubListviewItems call runs its initializer now, so building this menu builds the
        ' add, check, delete, dump, initiate, set and show tables too.
        addItem.SubListviewItems = InitializeNetshWINSServerAddData()
        tmp.Item(0) = addItem

        checkItem.NameText = "Check"
        checkItem.Switch = "check"
        checkItem.SyntaxID = 4
        checkItem.Index = 1
        checkItem.SubListviewItems = InitializeNetshWINSServerCheckData()
        tmp.Item(1) = checkItem

        deleteItem.NameText = "Delete"
        deleteItem.Switch = "delete"
        deleteItem.SyntaxID = 4
        deleteItem.Index = 2
        deleteItem.SubListviewItems = InitializeNetshWINSServerDeleteData()
        tmp.Item(2) = deleteItem

        dumpItem.NameText = "Dump"
        dumpItem.Switch = "dump"
        dumpItem.SyntaxID = 4
        dumpItem.Index = 3
        ' Dump is marked a leaf that runs on double-click, and still gets a sub-list from its own
        ' initializer.
        dumpItem.ExecuteOnDBLClick = True
        dumpItem.IsLeaf = True
        dumpItem.SubListviewItems = InitializeNetshWINSServerDumpData()
        tmp.Item(3) = dumpItem

        initiateItem.NameText = "Initiate"
        ' The keyword init is shorter than the label Initiate.
        initiateItem.Switch = "init"
        initiateItem.SyntaxID = 4
        initiateItem.Index = 4
        initiateItem.SubListviewItems = InitializeNetshWINSServerInitiateData()
        tmp.Item(4) = initiateItem

        resetStatisticsItem.NameText = "ResetStatistics"
        ' The Switch "reset statistics" is two words; the space is part of the keyword text.
        resetStatisticsItem.Switch = "reset statistics"
        resetStatisticsItem.SyntaxID = 4
        resetStatisticsItem.Index = 5
        resetStatisticsItem.ExecuteOnDBLClick = True
        ' ResetStatistics is the one entry here with no SubListviewItems; it is only a leaf.
        resetStatisticsItem.IsLeaf = True
        tmp.Item(5) = resetStatisticsItem

        setItem.NameText = "Set"
        setItem.Switch = "set"
        setItem.SyntaxID = 4
        setItem.Index = 6
        setItem.SubListviewItems = InitializeNetshWINSServerSetData()
        tmp.Item(6) = setItem

        showItem.NameText = "Show"
        showItem.Switch = "show"
        showItem.SyntaxID = 4
        showItem.Index = 7
        ' This call builds the show menu, which in turn builds its own sub-menus such as database
        ' and name.
        showItem.SubListviewItems = InitializeNetshWINSServerShowData()
        tmp.Item(7) = showItem

        Return tmp
    End Function
End Module
