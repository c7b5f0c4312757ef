Imports CommandXpress.CommonVariables
Module NTDSUtilityAuthRestoreSubtreeVerInc
      ''' <summary>
      ''' Builds the two input fields for the version-increment step of an authoritative subtree
      ''' restore. Both fields are required.
      ''' </summary>
      Function InitializeNTDSUtilityAuthRestoreSubtreeVerIncData() As Form1.MyListviewItemsStruct
        With InitializeNTDSUtilityAuthRestoreSubtreeVerIncData
            ReDim .Item(1)
            .Count = 2     'Can zero based. Update this value to subsequent index of the array, everytime you add item below.
            ' This is False, so the values of both fields are read, not only the selected row.
            .ExtractDataOfSelectedItemOnly = False   'Whether to extract listview data of the currently selected  option
            'PLEASE DON'T MISS THE ABOVE LINE!!!!!!
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            'Note: You MUST set the index to the array index, so as to be able to locate the record in array
            With .Item(0)
                ' This field has no Switch, so it is emitted through TextItemSyntax as a bare
                ' value.
                .Index = 0
                .NameText = "FullyDistinguishedObjectName"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = CommandSyntaxList.TextItemSyntax
            End With


            '=======================
            With .Item(1)
                .Index = 1
                .NameText = "VersionNumber"
                ' The version number goes out behind the "verinc" switch, in SwitchItemSyntax,
                ' unlike the object name above it.
                .Switch = "verinc"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = CommandSyntaxList.SwitchItemSyntax
            End With
        End With
    End Function
End Module
