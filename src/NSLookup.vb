Option Compare Text

Module NSLookup
    ''' <summary>
    ''' Builds the top level of the nslookup menu tree. Each entry with a child branch calls
    ''' that branch's own builder, and NSLookup_Set builds its own children in turn, so running
    ''' this creates the whole tree at once.
    ''' </summary>
    Public Function InitializeNSLookupData() As Form1.MyListviewItemsStruct

        ' The array below has upper bound 11, which gives 12 entries. Count must stay equal to
        ' that length, and each Index set below equals its array position. Adding an entry
        ' means raising both numbers.
        With InitializeNSLookupData
            'Create the listview structure and populate its items
            '--------------------------------------------------------------------

            'Creating MyListViewItemsStruct
            .Item = New Form1.MyListviewItemStruct(11) {}
            'MyListViewItemsStruct.Count stores the number of "MyListViewItemStruct" items that are contained in MyListViewItemsStruct
            .Count = 12
            '.ExtractDataOfSelectedItemOnly tells us whether to extract and execute only data
            'belonging to the selected collapsed node, or all data
            '.ExtractDataOfSelectedItemOnly applies only to collapsed nodes that have subnodes
            .ExtractDataOfSelectedItemOnly = True

            'MyListViewItemsStruct.CurrentlySelectedItem stores the index value of MyListViewItemStruct
            'only if MyListViewItemStruct represents an indexable List<ul ref item> that can be indexed
            '(i.e., only if it has an index property), e.g. listing of Folders, Statuses, etc. It stores
            'the selected MyListViewItemStruct.Index within a User-created index. If MyListViewItemStruct
            'is NOT indexable,MyListViewItemsStruct.CurrentlySelectedItem stores the index (.Index) of the
            'MyListViewItemStruct that is selected
            '.CurrentlySelectedItem has a value of -1 when idle
            .CurrentlySelectedItem = -1

            'Initializing NSLookup branch

            .Item(0).NameText = "QuickLookUp"
            ' This is the only entry marked IsCommandRoot and the only one with SyntaxID 1.
            ' Every other top-level entry uses SyntaxID 2.
            .Item(0).Switch = "Nslookup"
            .Item(0).IsCommandRoot = True
            .Item(0).SyntaxID = 1
            .Item(0).Index = 0
            '----------------setting Nslookup command's QuickLookUp branch
            .Item(0).SubListviewItems = NSLookup_QuickLookUp.InitializeNSLookupQuickLookUpData()
            '----------------

            .Item(1).NameText = "LAUNCH->>"
            ' LAUNCH->> repeats the "Nslookup" switch but is not the command root. It is a
            ' leaf that runs on double-click.
            .Item(1).SyntaxID = 2
            .Item(1).Switch = "Nslookup"
            .Item(1).Index = 1
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).IsLeaf = True

            ' Name is the only top-level entry with no Switch. Its field comes from the
            ' LookupName branch.
            .Item(2).NameText = "Name"
            .Item(2).SyntaxID = 2
            .Item(2).Index = 2
            '----------------setting Nslookup command's Name branch

            .Item(2).SubListviewItems = NSLookup_LookupName.InitializeNSLookupLookupNameData()
            '----------------

            .Item(3).NameText = "Finger"
            ' Finger runs on double-click, but unlike the other double-click entries it also
            ' has a child branch and is not marked IsLeaf.
            .Item(3).Switch = "finger"
            .Item(3).SyntaxID = 2
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).SubListviewItems = NSLookup_Finger.InitializeNSLookupFingerData()

            .Item(4).NameText = "ListAddresses"
            .Item(4).Switch = "ls"
            .Item(4).SyntaxID = 2
            .Item(4).Index = 4
            '----------------setting Nslookup command's ListAddresses branch
            .Item(4).SubListviewItems = NSLookup_ListAddresses.InitializeNSLookupListAddressesData()
            '----------------

            .Item(5).NameText = "LServer"
            .Item(5).Switch = "lserver"
            .Item(5).SyntaxID = 2
            .Item(5).Index = 5
            '----------------setting Nslookup command's LServer branch
            .Item(5).SubListviewItems = NSLookup_LServer.InitializeNSLookupLServerData()
            '----------------

            .Item(6).NameText = "Server"
            .Item(6).Switch = "server"
            .Item(6).SyntaxID = 2
            .Item(6).Index = 6
            '----------------setting Nslookup command's Server branch
            .Item(6).SubListviewItems = NSLookup_Server.InitializeNSLookupServerData()
            '----------------

            .Item(7).NameText = "Set"
            ' Set's options are built by NSLookup_Set. Each option that takes a value gets its
            ' own child branch there.
            .Item(7).Switch = "set"
            .Item(7).SyntaxID = 2
            .Item(7).Index = 7
            '----------------setting Nslookup command's Set branch
            .Item(7).SubListviewItems = NSLookup_Set.InitializeNSLookupSetData()
            '----------------


            .Item(8).NameText = "Root"
            ' Root, Help and EXIT have no child branch. Like LAUNCH->>, they are leaves that
            ' run on double-click.
            .Item(8).Switch = "root"
            .Item(8).SyntaxID = 2
            .Item(8).Index = 8
            .Item(8).ExecuteOnDBLClick = True
            .Item(8).IsLeaf = True

            .Item(9).NameText = "View"
            .Item(9).Switch = "view"
            .Item(9).SyntaxID = 2
            .Item(9).Index = 9
            '----------------setting Nslookup command's View branch
            .Item(9).SubListviewItems = NSLookup_View.InitializeNSLookupViewData()
            '----------------
            .Item(10).NameText = "Help"
            .Item(10).Switch = "help"
            .Item(10).SyntaxID = 2
            .Item(10).Index = 10
            .Item(10).ExecuteOnDBLClick = True
            .Item(10).IsLeaf = True

            .Item(11).NameText = "<<--EXIT"
            .Item(11).Switch = "exit"
            .Item(11).SyntaxID = 2
            .Item(11).Index = 11
            .Item(11).ExecuteOnDBLClick = True
            .Item(11).IsLeaf = True

        End With
    End Function
End Module
