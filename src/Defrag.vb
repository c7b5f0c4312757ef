''' <summary>
''' Builds the five-entry option list for the Defrag command: a required volume chosen through the
''' folder browser, three dash-prefixed flags, and a Help entry set to run on double-click. Unlike
''' the other command lists here, it also records "Defrag" as the ParentName of the branch.
''' </summary>
Module Defrag
    Public Function InitializeDefragData() As Form1.MyListviewItemsStruct
        Dim MyListview As New Form1.MyListviewItemsStruct

        With MyListview
            .Count = 5 'Number of items in listview
            ReDim .Item(.Count - 1) 'zero is the first array so - 1
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            ' Among these builders, only this one sets ParentName; the others leave it at its
            ' default.
            .ParentName = "Defrag"

            Dim Volume As New Form1.MyListviewItemStruct
            With Volume
                .Index = 0
                .NameText = "Volume"
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog  'this brings up the browse volumes dialog
                .InputControlType = 1  ' this item has a textbox below it.
                .QuoteIfSpace = True
                .IsRequired = True
                ' Volume uses the group 5 colour as it does in ChkNTFS, while the flags use group
                ' 1 and Help its own colour.
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 2
            End With
            .Item(0) = Volume

            'AnalyzeOnly
            Dim AnalzyeOnly As New Form1.MyListviewItemStruct
            With AnalzyeOnly
                .Index = 1
                .NameText = "AnalyzeOnly"
                ' Each Switch string is given exactly with its own prefix: the flags use "-" while
                ' Help keeps "/?".
                .Switch = "-a"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            .Item(1) = AnalzyeOnly

            'ForceOnLowDriveSpace
            Dim ForceOnLowDriveSpace As New Form1.MyListviewItemStruct
            With ForceOnLowDriveSpace
                .Index = 2
                .NameText = "ForceOnLowDriveSpace"
                .Switch = "-f"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .Item(2) = ForceOnLowDriveSpace


            'VerboseOutput
            Dim VerboseOutput As New Form1.MyListviewItemStruct
            With VerboseOutput
                .Index = 3
                .NameText = "VerboseOutput"
                .Switch = "-v"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            .Item(3) = VerboseOutput

            'Help
            Dim Help As New Form1.MyListviewItemStruct
            With Help
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxIDs run from 2 to 6, increasing with Index.
                .SyntaxID = 6
            End With
            .Item(4) = Help
        End With
        Return MyListview
    End Function
End Module
