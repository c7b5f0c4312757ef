' Builds the 27 option entries shown under the nslookup Set node and returns them as one
' MyListviewItemsStruct. Each entry's Index equals its array position, and the entries are ordered
' alphabetically by NameText. Ten entries have a Switch ending in "=" and get a child list from
' their own NSLookup_Set_* module, which holds one required input item. The other seventeen
' entries are leaves that set ExecuteOnDBLClick and IsLeaf instead. Unlike the one-item child
' lists, this list sets ExtractDataOfSelectedItemOnly to True and leaves IsEndOfBranch unset.
Option Compare Text

Module NSLookup_Set
    ''' <summary>
    ''' Assigns through the function's implicit return variable, so every call builds fresh arrays,
    ''' including a new call to each child initializer below.
    ''' </summary>
    Public Function InitializeNSLookupSetData() As Form1.MyListviewItemsStruct

        ' Count must match the array size: upper bound 26 gives 27 slots, and Count is 27.
        With InitializeNSLookupSetData
            'Create the listview structure and populate its items
            '--------------------------------------------------------------------

            'Creating MyListViewItemsStruct
            .Item = New Form1.MyListviewItemStruct(26) {}
            'MyListViewItemsStruct.Count stores the number of "MyListViewItemStruct" items that are contained in MyListViewItemsStruct
            .Count = 27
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

            'Initializing NSLookup>>>>Set branch

            .Item(0).NameText = "All"
            ' A leaf entry: it has no SubListviewItems, and Switch is lower-case while NameText is
            ' capitalized.
            .Item(0).Switch = "all"
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).IsLeaf = True

            .Item(1).NameText = "Class"
            ' A Switch ending in "=" always comes with a child list and never with
            ' ExecuteOnDBLClick or IsLeaf. The child's single item sets
            ' ConcatenateTextValueToPrevText, as in the Port branch, where the child item is named
            ' "Port".
            .Item(1).Switch = "class="
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1
            .Item(1).SubListviewItems = NSLookup_Set_Class.InitializeNSLookupSetClassData()


            ' On/off pairs such as D2 (index 2) and NoD2 (index 9) are not adjacent, because the
            ' list follows alphabetical order rather than pairing.
            .Item(2).NameText = "D2"
            .Item(2).Switch = "d2"
            .Item(2).SyntaxID = 3
            .Item(2).Index = 2
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).IsLeaf = True

            .Item(3).NameText = "Debug"
            ' SyntaxID is assigned before Switch here, unlike most entries; the fields are
            ' independent, so the order has no effect. Every entry in this list uses SyntaxID 3.
            .Item(3).SyntaxID = 3
            .Item(3).Switch = "debug"
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).IsLeaf = True

            .Item(4).NameText = "DefName"
            .Item(4).Switch = "defname"
            .Item(4).SyntaxID = 3
            .Item(4).Index = 4
            .Item(4).ExecuteOnDBLClick = True
            .Item(4).IsLeaf = True

            .Item(5).NameText = "Domain"
            .Item(5).Switch = "domain="
            .Item(5).SyntaxID = 3
            .Item(5).Index = 5
            .Item(5).SubListviewItems = NSLookup_Set_Domain.InitializeNSLookupSetDomainData()

            .Item(6).NameText = "Ignore"
            .Item(6).Switch = "ignore"
            .Item(6).SyntaxID = 3
            .Item(6).Index = 6
            .Item(6).ExecuteOnDBLClick = True
            .Item(6).IsLeaf = True

            .Item(7).NameText = "IXfrVersion"
            ' The Switch text "ixfrver=" is not derived from NameText, so renaming the display
            ' text does not change the switch.
            .Item(7).Switch = "ixfrver="
            .Item(7).SyntaxID = 3
            .Item(7).Index = 7
            .Item(7).SubListviewItems = NSLookup_Set_IXfrVersion.InitializeNSLookupSetIXfrVersionData()

            .Item(8).NameText = "MSXfr"
            .Item(8).Switch = "msxfr"
            .Item(8).SyntaxID = 3
            .Item(8).Index = 8
            .Item(8).ExecuteOnDBLClick = True
            .Item(8).IsLeaf = True

            .Item(9).NameText = "NoD2"
            .Item(9).Switch = "nod2"
            .Item(9).SyntaxID = 3
            .Item(9).Index = 9
            .Item(9).ExecuteOnDBLClick = True
            .Item(9).IsLeaf = True

            .Item(10).NameText = "NoDebug"
            .Item(10).SyntaxID = 3
            .Item(10).Switch = "nodebug"
            .Item(10).Index = 10
            .Item(10).ExecuteOnDBLClick = True
            .Item(10).IsLeaf = True

            .Item(11).NameText = "NoDefName"
            .Item(11).Switch = "nodefname"
            .Item(11).SyntaxID = 3
            .Item(11).Index = 11
            .Item(11).ExecuteOnDBLClick = True
            .Item(11).IsLeaf = True

            .Item(12).NameText = "NoIgnore"
            .Item(12).Switch = "noignore"
            .Item(12).SyntaxID = 3
            .Item(12).Index = 12
            .Item(12).ExecuteOnDBLClick = True
            .Item(12).IsLeaf = True

            .Item(13).NameText = "NoMSXfr"
            .Item(13).Switch = "nomsxfr"
            .Item(13).SyntaxID = 3
            .Item(13).Index = 13
            .Item(13).ExecuteOnDBLClick = True
            .Item(13).IsLeaf = True

            .Item(14).NameText = "NoRecurse"
            .Item(14).Switch = "norecurse"
            .Item(14).SyntaxID = 3
            .Item(14).Index = 14
            .Item(14).ExecuteOnDBLClick = True
            .Item(14).IsLeaf = True

            .Item(15).NameText = "NoSearch"
            .Item(15).Switch = "nosearch"
            .Item(15).SyntaxID = 3
            .Item(15).Index = 15
            .Item(15).ExecuteOnDBLClick = True
            .Item(15).IsLeaf = True

            .Item(16).NameText = "NoVC"
            .Item(16).Switch = "novc"
            .Item(16).SyntaxID = 3
            .Item(16).Index = 16
            .Item(16).ExecuteOnDBLClick = True
            .Item(16).IsLeaf = True

            .Item(17).NameText = "Port"
            .Item(17).Switch = "port="
            .Item(17).SyntaxID = 3
            .Item(17).Index = 17
            ' Each entry calls its own initializer, so a value-entry option needs its own module
            ' returning a one-item list.
            .Item(17).SubListviewItems = NSLookup_Set_Port.InitializeNSLookupSetPortData()

            .Item(18).NameText = "QueryType"
            .Item(18).Switch = "querytype="
            .Item(18).SyntaxID = 3
            .Item(18).Index = 18
            ' The QueryType and Type children each build their own identical 27-entry combo list,
            ' so editing one list leaves the other unchanged.
            .Item(18).SubListviewItems = NSLookup_Set_QueryType.InitializeNSLookupSetQueryTypeData()

            .Item(19).NameText = "Recurse"
            .Item(19).Switch = "recurse"
            .Item(19).SyntaxID = 3
            .Item(19).Index = 19
            .Item(19).ExecuteOnDBLClick = True
            .Item(19).IsLeaf = True

            .Item(20).NameText = "Retry"
            .Item(20).Switch = "retry="
            .Item(20).SyntaxID = 3
            .Item(20).Index = 20
            .Item(20).SubListviewItems = NSLookup_Set_Retry.InitializeNSLookupSetRetryData()

            .Item(21).NameText = "Root"
            ' This "root=" entry takes a value through its child list. It is a separate node from
            ' the top-level Root entry, which is a leaf with Switch "root".
            .Item(21).Switch = "root="
            .Item(21).SyntaxID = 3
            .Item(21).Index = 21
            .Item(21).SubListviewItems = NSLookup_Set_Root.InitializeNSLookupSetRootData()

            .Item(22).NameText = "Search"
            .Item(22).Switch = "search"
            .Item(22).SyntaxID = 3
            .Item(22).Index = 22
            .Item(22).ExecuteOnDBLClick = True
            .Item(22).IsLeaf = True

            .Item(23).NameText = "SearchList"
            ' The Switch is the abbreviated "srchlist=", not the NameText in lower case.
            .Item(23).Switch = "srchlist="
            .Item(23).SyntaxID = 3
            .Item(23).Index = 23
            .Item(23).SubListviewItems = NSLookup_Set_SearchList.InitializeNSLookupSetSearchListData()


            .Item(24).NameText = "Timeout"
            .Item(24).Switch = "timeout="
            .Item(24).SyntaxID = 3
            .Item(24).Index = 24
            .Item(24).SubListviewItems = NSLookup_Set_Timeout.InitializeNSLookupSetTimeoutData()

            .Item(25).NameText = "Type"
            .Item(25).Switch = "type="
            .Item(25).SyntaxID = 3
            .Item(25).Index = 25
            .Item(25).SubListviewItems = NSLookup_Set_Type.InitializeNSLookupSetTypeData()

            .Item(26).NameText = "VC"
            .Item(26).Switch = "vc"
            .Item(26).SyntaxID = 3
            ' Index 26 is the array's upper bound. Adding an entry means raising the array bound,
            ' Count and the new Index together, or the assignment to Item(27) fails at run time.
            .Item(26).Index = 26
            .Item(26).ExecuteOnDBLClick = True
            .Item(26).IsLeaf = True

        End With
    End Function
End Module
