Module NSLookup_LookupName

    ''' <summary>
    ''' Builds the single required input field under the top-level Name entry, which has no
    ''' Switch of its own.
    ''' </summary>
    Public Function InitializeNSLookupLookupNameData() As Form1.MyListviewItemsStruct

        ' There is one entry, so the upper bound is 0 and Count is 1, and the two must change
        ' together.
        With InitializeNSLookupLookupNameData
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

            'Initializing NSLookup>>>>Name branch
            .Item(0).NameText = "LookupName"
            .Item(0).InputControlType = 1
            ' This field does not set ConcatenateTextValueToPrevText. SyntaxID 4 below matches
            ' every other input field.
            .Item(0).IsRequired = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 4
            .Item(0).Index = 0

        End With
    End Function
End Module
