Option Compare Text

Module NSLookup_Set_QueryType
    ''' <summary>
    ''' Builds the record-type picker for Set's "querytype=" option. It is a single required
    ''' field that offers a fixed list instead of free text.
    ''' </summary>
    Public Function InitializeNSLookupSetQueryTypeData() As Form1.MyListviewItemsStruct

        ' There is one entry, so the upper bound is 0 and Count is 1, and the two must change
        ' together. ExtractDataOfSelectedItemOnly False with IsEndOfBranch True is the pairing
        ' used by every single-field branch here.
        With InitializeNSLookupSetQueryTypeData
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

            'Initializing NSLookup>>>>Set>>>>QueryType branch
            .Item(0).NameText = "Type"
            ' InputControlType 5 appears only where ComboBoxItems is filled in. Plain text
            ' fields in this tree use 1.
            .Item(0).InputControlType = 5
            ' Count 27 must match the ReDim below. Upper bound 26 gives indexes 0 to 26, which
            ' is 27 choices. Adding or removing a record type means changing both numbers and
            ' keeping the indexes contiguous.
            .Item(0).ComboBoxItems.Count = 27
            ReDim .Item(0).ComboBoxItems.Item(26)
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(0).NameText = "A"
            .Item(0).ComboBoxItems.Item(0).Switch = "A"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(1).NameText = "AAAA"
            .Item(0).ComboBoxItems.Item(1).Switch = "AAAA"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(2).NameText = "AFSDB"
            .Item(0).ComboBoxItems.Item(2).Switch = "AFSDB"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(3).NameText = "CNAME"
            .Item(0).ComboBoxItems.Item(3).Switch = "CNAME"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(4).NameText = "HINFO"
            .Item(0).ComboBoxItems.Item(4).Switch = "HINFO"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(5).NameText = "ISDN"
            .Item(0).ComboBoxItems.Item(5).Switch = "ISDN"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(6).NameText = "KEY"
            .Item(0).ComboBoxItems.Item(6).Switch = "KEY"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(7).NameText = "MB"
            .Item(0).ComboBoxItems.Item(7).Switch = "MB"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(8).NameText = "MD"
            .Item(0).ComboBoxItems.Item(8).Switch = "MD"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(9).NameText = "MF"
            .Item(0).ComboBoxItems.Item(9).Switch = "MF"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(10).NameText = "MG"
            .Item(0).ComboBoxItems.Item(10).Switch = "MG"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(11).NameText = "MR"
            .Item(0).ComboBoxItems.Item(11).Switch = "MR"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(12).NameText = "MINFO"
            ' The list is alphabetical except that MINFO sits after MR. Its position is index
            ' 12 either way.
            .Item(0).ComboBoxItems.Item(12).Switch = "MINFO"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(13).NameText = "MX"
            .Item(0).ComboBoxItems.Item(13).Switch = "MX"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(14).NameText = "NS"
            .Item(0).ComboBoxItems.Item(14).Switch = "NS"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(15).NameText = "NXT"
            .Item(0).ComboBoxItems.Item(15).Switch = "NXT"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(16).NameText = "PTR"
            .Item(0).ComboBoxItems.Item(16).Switch = "PTR"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(17).NameText = "RP"
            .Item(0).ComboBoxItems.Item(17).Switch = "RP"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(18).NameText = "RT"
            .Item(0).ComboBoxItems.Item(18).Switch = "RT"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(19).NameText = "SIG"
            .Item(0).ComboBoxItems.Item(19).Switch = "SIG"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(20).NameText = "SOA"
            .Item(0).ComboBoxItems.Item(20).Switch = "SOA"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(21).NameText = "SRV"
            .Item(0).ComboBoxItems.Item(21).Switch = "SRV"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(22).NameText = "TXT"
            .Item(0).ComboBoxItems.Item(22).Switch = "TXT"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(23).NameText = "WINS"
            .Item(0).ComboBoxItems.Item(23).Switch = "WINS"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(24).NameText = "WINSR"
            .Item(0).ComboBoxItems.Item(24).Switch = "WINSR"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(25).NameText = "WKS"
            .Item(0).ComboBoxItems.Item(25).Switch = "WKS"
            '-----------------------------------------------
            .Item(0).ComboBoxItems.Item(26).NameText = "X25"
            .Item(0).ComboBoxItems.Item(26).Switch = "X25"
            '-----------------------------------------------
            .Item(0).IsRequired = True
            .Item(0).ConcatenateTextValueToPrevText = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 4 is shared by every input field in this tree. The same 27 choices
            ' appear in NSLookup_Set_Type, and the two lists are identical entry for entry.
            .Item(0).SyntaxID = 4
            .Item(0).Index = 0

        End With
    End Function
End Module
