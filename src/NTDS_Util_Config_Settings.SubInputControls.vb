Imports CommandXpress.CommonVariables
Module NTDSUtilityConfigSettings
      ''' <summary>
      ''' Builds the Configurable Settings menu of nine entries. Connections and Set nest further
      ''' menus beneath it.
      ''' </summary>
      Function InitializeNTDSUtilityConfigSettingsData() As Form1.MyListviewItemsStruct
        With InitializeNTDSUtilityConfigSettingsData
            ' Item(8) gives slots 0 to 8, which is why Count is 9 and not 8.
            ReDim .Item(8)
            .Count = 9     'Can zero based. Update this value to subsequent index of the array, everytime you add item below.
            .ExtractDataOfSelectedItemOnly = True  'Whether to extract listview data of the currently selected  option
            'PLEASE DON'T MISS THE ABOVE LINE!!!!!!
            .CurrentlySelectedItem = -1

            'Note: You MUST set the index to the array index, so as to be able to locate the record in array
        With .Item(0)
            .NameText = "ConfigSettings->>"
            .Switch = "configurable settings"
            .SyntaxID = CommandSyntaxList.ItemSyntax
                .Index = 0
                .IsLeaf = True
                .ExecuteOnDBLClick = True
        End With

            'Sub1
        With .Item(1)
            .NameText = "CancelChanges"
            .Switch = "Cancel Changes"
            .SyntaxID = CommandSyntaxList.ItemSyntax
            .Index = 1
                .ExecuteOnDBLClick = True
                .IsLeaf = True
        End With

            'Sub2
        With .Item(2)
            .NameText = "CommitChanges"
            .Switch = "Commit Changes"
            .SyntaxID = CommandSyntaxList.ItemSyntax
            .Index = 2
                .IsLeaf = True
                .ExecuteOnDBLClick = True
        End With

            'Sub3
        With .Item(3)
            .NameText = "Connections"
            .Switch = "Connections"
            .SyntaxID = CommandSyntaxList.ItemSyntax
                .Index = 3
                .ExecuteOnDBLClick = True
                ' This nests the entire Connections tree built above, including the sub-lists of
                ' that tree, inside this entry.
                .SubListviewItems = NTDSUtilityConfigSettingsConnections.InitializeNTDSUtilityConfigSettingsConnectionsData()
        End With

            'Sub4
        With .Item(4)
            .NameText = "Help"
            .Switch = "Help"
            .SyntaxID = CommandSyntaxList.ItemSyntax
            .Index = 4
            .ExecuteOnDBLClick = True
        End With

            'Sub5
        With .Item(5)
                .NameText = "List"
                .Switch = "List"
            .SyntaxID = CommandSyntaxList.ItemSyntax
                .Index = 5
                .ExecuteOnDBLClick = True
        End With

        'Sub6
        With .Item(6)
            .NameText = "Set"
            .Switch = "Set"
            .SyntaxID = CommandSyntaxList.ItemSyntax
                .Index = 6
                .ExecuteOnDBLClick = True
                ' Set brings in its own sub-list, which comes from another module.
                .SubListviewItems = NTDSUtility_ConfigSettings_Set.InitializeNTDSUtilityConfigSettingsSetData()
        End With

        'Sub7
        With .Item(7)
            .NameText = "ShowValues"
            .Switch = "Show values"
            .SyntaxID = CommandSyntaxList.ItemSyntax
                .Index = 7
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With



            'Sub8
            With .Item(8)
                .NameText = "<<- Quit"
                .Switch = "Quit"
                .SyntaxID = CommandSyntaxList.ItemSyntax
                .Index = 8
                .ExecuteOnDBLClick = True
            End With



        End With
    End Function
End Module
