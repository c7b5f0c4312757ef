' Builds the branch list for the usn command: five subcommands for creating, deleting,
' enumerating, querying and reading the journal, each linked through SubListviewItems to the leaf
' list its initializer returns. The NameText shown for an entry need not match its switch;
' EnumerateData, for example, maps to enumdata.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtil_USN

    Public Function InitializeFSUtilUSNData() As Form1.MyListviewItemsStruct
        'This function initializes the structure of FSUtil USN
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        ' Upper bound 4 gives slots 0 to 4, matching Count = 5 on the next line; both must change
        ' together when a subcommand is added.
        ReDim MyListviewItems.Item(4)
        MyListviewItems.Count = 5
        MyListviewItems.ExtractDataOfSelectedItemOnly = True
        MyListviewItems.CurrentlySelectedItem = -1
        MyListviewItems.Item(0).NameText = "CreateJournal"
        MyListviewItems.Item(0).Switch = "createjournal"
        MyListviewItems.Item(0).SyntaxID = 3
        MyListviewItems.Item(0).Index = 0
        MyListviewItems.Item(0).SubListviewItems = InitializeFSUtilUSNCreateJournalData()
        MyListviewItems.Item(1).NameText = "DeleteJournal"
        MyListviewItems.Item(1).Switch = "deletejournal"
        MyListviewItems.Item(1).SyntaxID = 3
        MyListviewItems.Item(1).Index = 1
        MyListviewItems.Item(1).SubListviewItems = InitializeFSUtilUSNDeleteJournalData()
        MyListviewItems.Item(2).NameText = "EnumerateData"
        MyListviewItems.Item(2).Switch = "enumdata"
        MyListviewItems.Item(2).SyntaxID = 3
        MyListviewItems.Item(2).Index = 2
        MyListviewItems.Item(2).SubListviewItems = InitializeFSUtilUSNEnumerateDataData()
        MyListviewItems.Item(3).NameText = "QueryJournal"
        MyListviewItems.Item(3).Switch = "queryjournal"
        MyListviewItems.Item(3).SyntaxID = 3
        MyListviewItems.Item(3).Index = 3
        MyListviewItems.Item(3).SubListviewItems = InitializeFSUtilUSNQueryJournalData()
        MyListviewItems.Item(4).NameText = "ReadData"
        MyListviewItems.Item(4).Switch = "readdata"
        MyListviewItems.Item(4).SyntaxID = 3
        MyListviewItems.Item(4).Index = 4
        ' Every entry here gets SyntaxID 3, the same value the sparse and volume branch lists use
        ' for their entries.
        MyListviewItems.Item(4).SubListviewItems = InitializeFSUtilUSNReadDataData()

        Return MyListviewItems
    End Function

End Module
