Option Compare Text
Option Explicit On


''' <summary>
''' This module fills only the CSVDE branch at entry 2 of ADCommandsVirtualListviewTrEE_. The two
''' main items below are Export (sub-item 0) and Import (sub-item 1).
''' </summary>
Module CSVDE_Declarations


    'Initialize custom datasource for sub-listview for sub-command 0 command 2
    Public Function InitializeCSVEDData() As Form1.MyListviewItemsStruct

        'Main item 1
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        ' The array above is declared with upper bound 1, so it has 2 slots. Count must stay equal
        ' to that length, and both must change together if a main item is added.
        ' ADCommandsVirtualListviewTrEE_ must already hold an entry at index 2, since nothing here
        ' creates it. Assigning a fresh array above discards any earlier entries, so calling this
        ' again rebuilds the branch from scratch.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Count = 2
        ' -1 matches no index from 0 to Count-1, so the branch starts with nothing selected.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        ' This flag is set only at this level; neither sub-level below sets it.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = True

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).Index = 0
        ' Index repeats the item's own array position, here and in every item below. Keep the two
        ' in step when items are moved or inserted.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).NameText = "Export" 'Name-Text property of listview subitem
        ' Only the two main items set both background and foreground colours; the sub-items below
        ' set only a background.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).PermanentBgColor = globaldefaultItemBackgroundColoR_
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).PermanentFgColor = globaldefaultItemForegroundColoR_
        ' Export puts no switch of its own on the command line, while Import below adds -i.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).Switch = ""
        ' Both main items share SyntaxID 2, and their sub-items number from 3 upward.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SyntaxID = 2



        'Sub-items of special item command (sub-subcommands, switches, etc)
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(15) {}
        ' Upper bound 15 gives 16 slots, indexes 0 to 15, with Help last at 15. Count must match
        ' the array length.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Count = 16
        ' None of these sixteen items is given a SubListviewItems array of its own, so this level
        ' is the deepest in the Export branch.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' Both Export and Import give CSVDE as the parent name, not the name of their own main
        ' item.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.ParentName = "CSVDE"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "ExportFile" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).QuoteIfSpace = True
        ' The same -f switch gets BrowseDialogType 2 under Export but 1 under Import. LogPath uses
        ' 3 in both branches and sets no file filter.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).BrowseDialogType = 2
        ' The filter follows the Windows Forms FileDialog form: a label, a bar, then the pattern.
        ' More pairs would be appended with further bars, e.g. "...|*.csv|All files(*.*)|*.*".
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).FileFilterString = "Comma-separated value files(*.csv)|*.csv"
        ' In this branch only the file item is marked IsRequired. The same switch and SyntaxID 3
        ' recur for the Import file.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).Switch = "-f"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 3
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).IsRequired = True
        ' Group 1 is used in Export only by this required item.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "ServerName" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).Switch = "-s"
        ' The file, ServerName, Verbose, ReplaceString, LogPath, PortNumber and UnicodeFormat keep
        ' the same switch and the same SyntaxID under both Export and Import.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 4
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).Index = 2
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).NameText = "Verbose" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).Switch = "-v"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SyntaxID = 5
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).Index = 3
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).NameText = "ReplaceString" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).Switch = "-c"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SyntaxID = 6
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).Index = 4
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).NameText = "LogPath" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).BrowseDialogType = 3
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).Switch = "-j"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).SyntaxID = 7
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).Index = 5
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).NameText = "PortNumber" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).QuoteIfSpace = True
        ' PortNumber is a plain text box, so nothing here limits its value to digits or to a port
        ' range.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).Switch = "-t"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).SyntaxID = 8
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).Index = 6
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).NameText = "UnicodeFormat" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).Switch = "-u"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).SyntaxID = 9
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).Index = 7
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).NameText = "RootDN" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).Switch = "-d"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).SyntaxID = 10
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).Index = 8
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).NameText = "LDAPFilter" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).Switch = "-r"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).SyntaxID = 11
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).Index = 9
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).InputControlType = 4 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).NameText = "SearchScope" 'Name-Text property of listview subitem
        ' The three choices for this combo box are defined in ComboBoxItems below.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ExclusiveList = ""
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).Switch = "-p"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).SyntaxID = 12
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        'combobox items
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
        ' Upper bound 2 gives 3 entries, Base, OneLevel and SubTree. Count must match the array
        ' length.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Count = 3
        'first item
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(0).NameText = "Base"
        ' NameText is the label shown in the list, while Switch holds the lowercase scope word
        ' that goes with -p.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(0).Switch = "base" '<<< required only with Nodes with subnodes
        'second item
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(1).NameText = "OneLevel"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(1).Switch = "onelevel" '<<< required only with Nodes with subnodes
        'third item
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(2).NameText = "SubTree"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(2).Switch = "subtree" '<<< required only with Nodes with subnodes

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).Index = 10
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).NameText = "LDAPAttribsToGet" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).Switch = "-l"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).SyntaxID = 13
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).Index = 11
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).NameText = "LDAPAttribsToOmit" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).Switch = "-o"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).SyntaxID = 14
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).Index = 12
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).NameText = "DisablePagedSearhes" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).Switch = "-g"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).SyntaxID = 15
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).Index = 13
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).NameText = "ExportSAMLogic" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).Switch = "-m"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).SyntaxID = 16
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).Index = 14
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).NameText = "NoBinaryValues" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).Switch = "-n"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).SyntaxID = 17
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'Help 
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).NameText = "Help"
        ' Help uses /? rather than a dash switch. It is placed last, so it sits at index Count-1.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).Switch = "/?"
        ' Help sets no InputControlType, unlike every other item in this branch.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).Index = 15
        ' ExecuteOnDBLClick and IsHelpItem are set only on the two Help items in this file.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).ExecuteOnDBLClick = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).IsHelpItem = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        ' 18 is one past 17, the highest SyntaxID among the Export switches.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).SyntaxID = 18

        ''''Sub-Sub-Subitems here are empty for this command (except Help)


        'Main item 2
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).Index = 1
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).NameText = "Import" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).PermanentBgColor = globaldefaultItemBackgroundColoR_
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).PermanentFgColor = globaldefaultItemForegroundColoR_
        ' -i is the only switch set on a main item in the CSVDE branch.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).Switch = "-i"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SyntaxID = 2

        'Sub-items of special item command (sub-subcommands, switches, etc)
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(8) {}
        ' Upper bound 8 gives 9 slots, indexes 0 to 8, with Help last at 8. Count must match the
        ' array length.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Count = 9
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.ParentName = "CSVDE"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "ImportFile" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "-f"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 3
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).BrowseDialogType = 1
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).FileFilterString = "Comma-separated value files(*.csv)|*.csv"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).IsRequired = True


        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "ReplaceString" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "-c"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 6
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "ServerName" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "-s"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 4
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).NameText = "PortNumber" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).Switch = "-t"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 8
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).Index = 4
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).NameText = "LogPath" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).BrowseDialogType = 3
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).QuoteIfSpace = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).Switch = "-j"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SyntaxID = 7
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).Index = 5
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).NameText = "Verbose" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).Switch = "-v"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).SyntaxID = 5
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).Index = 6
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).NameText = "UnicodeFormat" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).Switch = "-u"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).SyntaxID = 9
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).Index = 7
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).NameText = "IgnoreErrors" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).Switch = "-k"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).SyntaxID = 10
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).PermanentBgColor = globalItemGroup_3_BackgroundColoR_


        'Help 
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).NameText = "Help"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).Switch = "/?"
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).Index = 8
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).ExecuteOnDBLClick = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).IsHelpItem = True
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        ' Help takes 11, one past 10, the highest SyntaxID among the Import switches.
        ADCommandsVirtualListviewTrEE_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).SyntaxID = 11

        ''''Sub-Sub-Subitems here are empty for this command (except Help)  

    End Function

End Module
