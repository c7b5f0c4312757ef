Module NSLookup_Server

    ''' <summary>
    ''' Builds the single required input field for the top-level "server" entry.
    ''' </summary>
    Public Function InitializeNSLookupServerData() As Form1.MyListviewItemsStruct

        ' There is one entry, so the upper bound is 0 and Count is 1, and the two must change
        ' together. ExtractDataOfSelectedItemOnly False with IsEndOfBranch True is the pairing
        ' used by every single-field branch here.
        With InitializeNSLookupServerData
            'Create the listview structure and populate its items
            '--------------------------------------------------------------------

            'Creating MyListViewItemsStruct
            .Item = New Form1.MyListviewItemStruct(0) {}
            'MyListViewItemsStruct.Count stores the number of "MyListViewItemStruct" items that are contained in MyListViewItemsStruct
            .Count = 1
            '.ExtractDataOfSelectedItemOnly tells us whether to extract and execute only data
            'belonging to the selected collapsed node, or all data
            '.ExtractDataOfSelectedItemOnly applies only to collapsed nodes that have subnodes
            .ExtractDataOfSelectedItemOnly = False
            '.IsEndOfBranch applies only to collapsed nodes that have subnodes
            'if .ExtractDataOfSelectedItemOnly IsFalse,then, if .IsEndOfBranch is set to True
            'the branches data will be extracted and the branches command will be executed, if set to false,the
            'subnodes data will be extracted and the subnodes command(s) will be executed method recursivelly
            .IsEndOfBranch = True

            'MyListViewItemsStruct.CurrentlySelectedItem stores the index value of MyListViewItemStruct
            'only if MyListViewItemStruct represents an indexable List<ul ref item> that can be indexed
            '(i.e., only if it has an index property), e.g. listing of Folders, Statuses, etc. It stores
            'the selected MyListViewItemStruct.Index within a User-created index. If MyListViewItemStruct
            'is NOT indexable,MyListViewItemsStruct.CurrentlySelectedItem stores the index (.Index) of the
            'MyListViewItemStruct that is selected
            '.CurrentlySelectedItem has a value of -1 when idle
            .CurrentlySelectedItem = -1

            'Initializing NSLookup>>>>Server branch
            .Item(0).NameText = "Name"
            .Item(0).InputControlType = 1
            ' Unlike the Set value fields, this field does not set
            ' ConcatenateTextValueToPrevText. Its parent switch "server" has no "=".
            .Item(0).IsRequired = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 4 is shared by every input field in this tree.
            .Item(0).SyntaxID = 4
            .Item(0).Index = 0

        End With
    End Function
End Module
