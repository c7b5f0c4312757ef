' Populates the shared ADCommandsVirtualListviewTree_ with a two-level description of the csvde
' command line, working only by assignment into module-level state that is declared elsewhere.
' Each level is built in the same order: allocate an item array, set Count and the list flags,
' then fill every slot with a display name, a command-line switch, an input control kind, colours
' and a SyntaxID. Each nested list holds one switch per row and ends with a Help row. The
' search-scope row carries its own three-entry combobox list, built the same way. Option Compare
' Text makes any = or Like comparison of strings in this file case-insensitive.
Option Compare Text
Option Explicit On


''' <summary>
''' This module fills only the CSVDE branch at entry 2 of ADCommandsVirtualListviewTree_. The two
''' main items below are Export (sub-item 0) and Import (sub-item 1).
''' </summary>
Module CSVDE_Declarations


    'Initialize custom datasource for sub-listview for sub-command 0 command 2
    Public Function InitializeCSVEDData() As Form1.MyListviewItemsStruct

        'Main item 1
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        ' The array above is declared with upper bound 1, so it has 2 slots. Count must stay equal
        ' to that length, and both must change together if a main item is added.
        ' ADCommandsVirtualListviewTree_ must already hold an entry at index 2, since nothing here
        ' creates it. Assigning a fresh array above discards any earlier entries, so calling this
        ' again rebuilds the branch from scratch.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Count = 2
        ' -1 means no row is selected yet. Valid selections run from 0 to Count - 1, so with Count
        ' = 2 only 0 and 1 are real rows, and any code that reads the selection has to treat -1 as
        ' none.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        ' This flag is set only on this top-level list. Neither nested switch list below assigns
        ' it, so those lists keep whatever default the structure gives them.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = True

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).Index = 0
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).NameText = "Export" 'Name-Text property of listview subitem
        ' Only the two main rows set a foreground colour. The switch rows further down set a
        ' background colour alone, taken from one of four group colours.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).PermanentBgColor = globaldefaultItemBackgroundColor_
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).PermanentFgColor = globaldefaultItemForegroundColor_
        ' The empty switch means choosing Export adds no mode flag of its own. csvde exports by
        ' default and only imports when given -i, which is the switch the Import row below
        ' carries.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).Switch = ""
        ' Both main rows share SyntaxID 2, and the switch rows in each nested list start at 3. No
        ' ID repeats within a single list, so IDs are unique per list but not across the whole
        ' tree.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SyntaxID = 2



        'Sub-items of special item command (sub-subcommands, switches, etc)
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(15) {}
        ' The array above has upper bound 15, which gives 16 slots numbered 0 to 15, and Count
        ' must match that. Help occupies the last slot, so a new switch row goes before it, Help
        ' moves to the new last index, and both the bound and Count grow by one.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Count = 16
        ' Marks this list as a leaf level. None of its rows is given a SubListviewItems list of
        ' its own, Help included.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' Both nested lists name "CSVDE" as their parent rather than Export or Import, so the
        ' parent name alone does not tell the two lists apart.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.ParentName = "CSVDE"
        ' No switch row starts out selected, which matches the top-level list.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
        ' ExportFile is the only row in this list marked IsRequired, and it is also the only row
        ' here that gets the group 1 background colour.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "ExportFile" 'Name-Text property of listview subitem
        ' QuoteIfSpace is set on text rows that take names, paths or numbers. Checkbox rows never
        ' set it.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).QuoteIfSpace = True
        ' SaveFileDialog suits an export target that may not exist yet. Import's file row uses
        ' OpenFileDialog instead, even though both rows write the same -f switch.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        ' The string follows the .NET FileDialog.Filter format of description|pattern pairs. To
        ' offer a second choice, append another pair, for example ending with |All files
        ' (*.*)|*.*, which lists two entries in the dialog's file-type box.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).FileFilterString = "Comma-separated value files(*.csv)|*.csv"
        ' -f carries SyntaxID 3 in both branches. The same holds for -s (4), -v (5), -c (6), -j
        ' (7), -t (8) and -u (9), so each switch keeps the same ID in Export and Import wherever
        ' its row sits.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).Switch = "-f"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 3
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).IsRequired = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ' ServerName shares the group 2 colour with rows 12 to 14 of this list. Colours group rows
        ' by kind and do not follow their position in the array.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "ServerName" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).QuoteIfSpace = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).Switch = "-s"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 4
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).Index = 2
        ' Checkbox rows (type 2) set only NameText, Switch, SyntaxID and a colour. They get no
        ' QuoteIfSpace, browse dialog or file filter, since they carry no typed value.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).NameText = "Verbose" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).Switch = "-v"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SyntaxID = 5
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).Index = 3
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).NameText = "ReplaceString" 'Name-Text property of listview subitem
        ' In this list -c sits at index 3 with the group 3 colour. In the Import list it sits at
        ' index 1 with the group 1 colour, yet its SyntaxID is 6 in both.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).Switch = "-c"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SyntaxID = 6
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).Index = 4
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).NameText = "LogPath" 'Name-Text property of listview subitem
        ' LogPath opens a folder browser rather than a file dialog, so it sets no
        ' FileFilterString. The chosen value is a directory for -j.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).QuoteIfSpace = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).Switch = "-j"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).SyntaxID = 7
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).Index = 5
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).NameText = "PortNumber" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).QuoteIfSpace = True
        ' PortNumber is a text row with group 3 colour here. In the Import list it uses group 2
        ' colour, while its ID 8 stays the same.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).Switch = "-t"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).SyntaxID = 8
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).Index = 6
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).NameText = "UnicodeFormat" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).Switch = "-u"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).SyntaxID = 9
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).Index = 7
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ' Rows 7 to 11, from RootDN through LDAPAttribsToOmit, form the group 4 block of csvde
        ' search options: base DN, filter, scope and attribute lists. Help reuses group 4 as well.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).NameText = "RootDN" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).QuoteIfSpace = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).Switch = "-d"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).SyntaxID = 10
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(7).PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).Index = 8
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).NameText = "LDAPFilter" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).QuoteIfSpace = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).Switch = "-r"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).SyntaxID = 11
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(8).PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).Index = 9
        ' Type 4 makes this the only combobox row in the file, and it is also the only row given
        ' ComboBoxItems.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).InputControlType = 4 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).NameText = "SearchScope" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ExclusiveList = ""
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).Switch = "-p"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).SyntaxID = 12
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        'combobox items
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
        ' Upper bound 2 gives three slots, which matches Count = 3. Keep both in step when adding
        ' a scope entry, or the extra slot will sit outside the counted range.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Count = 3
        'first item
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(0).NameText = "Base"
        ' NameText is a mixed-case caption, while Switch holds the lower-case word csvde accepts
        ' after -p, so the Base entry pairs with base, OneLevel with onelevel and SubTree with
        ' subtree.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(0).Switch = "base" '<<< required only with Nodes with subnodes
        'second item
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(1).NameText = "OneLevel"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(1).Switch = "onelevel" '<<< required only with Nodes with subnodes
        'third item
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(2).NameText = "SubTree"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(9).ComboBoxItems.Item(2).Switch = "subtree" '<<< required only with Nodes with subnodes

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).Index = 10
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).NameText = "LDAPAttribsToGet" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).QuoteIfSpace = True
        ' csvde takes a comma-separated attribute list after -l, and -o on the next row takes one
        ' in the same form.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).Switch = "-l"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).SyntaxID = 13
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(10).PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).Index = 11
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).NameText = "LDAPAttribsToOmit" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).QuoteIfSpace = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).Switch = "-o"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).SyntaxID = 14
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(11).PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).Index = 12
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ' Rows 12 to 14 are checkbox switches (-g, -m, -n) with no value. Together with ServerName
        ' they make up the group 2 rows of this list.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).NameText = "DisablePagedSearhes" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).Switch = "-g"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).SyntaxID = 15
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(12).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).Index = 13
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).NameText = "ExportSAMLogic" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).Switch = "-m"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).SyntaxID = 16
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(13).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).Index = 14
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).NameText = "NoBinaryValues" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).Switch = "-n"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).SyntaxID = 17
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(14).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'Help 
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).NameText = "Help"
        ' The Help row sets no InputControlType, QuoteIfSpace or IsRequired. Its IsHelpItem and
        ' ExecuteOnDBLClick flags mark it as an action row rather than an input row.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).Switch = "/?"
        ' Index equals the slot number in every row of this file, from slot 0 with Index 0 up to
        ' slot 15 with Index 15. Keep the two equal when inserting or moving rows.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).Index = 15
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).ExecuteOnDBLClick = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).IsHelpItem = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        ' 18 is one past the last switch row's 17 and the highest SyntaxID in the Export list.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(15).SyntaxID = 18

        ''''Sub-Sub-Subitems here are empty for this command (except Help)


        'Main item 2
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).Index = 1
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).NameText = "Import" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).PermanentBgColor = globaldefaultItemBackgroundColor_
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).PermanentFgColor = globaldefaultItemForegroundColor_
        ' Import is the only main row with a non-empty switch. Both main rows still share SyntaxID
        ' 2.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).Switch = "-i"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SyntaxID = 2

        'Sub-items of special item command (sub-subcommands, switches, etc)
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(8) {}
        ' Upper bound 8 gives nine slots: eight switch rows at indexes 0 to 7, plus Help at index
        ' 8.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Count = 9
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.ParentName = "CSVDE"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "ImportFile" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).QuoteIfSpace = True
        ' ImportFile reuses -f and SyntaxID 3 from ExportFile. Here the file is read rather than
        ' written, which is why this row uses OpenFileDialog.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "-f"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 3
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).FileFilterString = "Comma-separated value files(*.csv)|*.csv"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' As in Export, the file row is the only required row in its list.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).IsRequired = True


        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ' The Import list orders its rows differently from Export. SyntaxIDs stay with the switch
        ' rather than the position, so -c keeps ID 6 here at index 1, while it sits at index 3 in
        ' Export.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "ReplaceString" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).QuoteIfSpace = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "-c"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 6
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ' ServerName sits at index 2 here but at index 1 in Export. Its ID 4 and group 2 colour
        ' are unchanged.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "ServerName" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).QuoteIfSpace = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "-s"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 4
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).NameText = "PortNumber" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).QuoteIfSpace = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).Switch = "-t"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 8
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).Index = 4
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).InputControlType = 1 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).NameText = "LogPath" 'Name-Text property of listview subitem
        ' Same folder-browser setup as Export's LogPath. The row sets no file filter because a
        ' directory is chosen.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).QuoteIfSpace = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).Switch = "-j"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SyntaxID = 7
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).Index = 5
        ' Verbose moves from index 2 in Export to index 5 here, and it keeps SyntaxID 5.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).NameText = "Verbose" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).Switch = "-v"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).SyntaxID = 5
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).Index = 6
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).NameText = "UnicodeFormat" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).Switch = "-u"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).SyntaxID = 9
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        'name-value-pair
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).Index = 7
        ' IgnoreErrors (-k) has no Export counterpart. It takes SyntaxID 10, which Export gives to
        ' RootDN (-d), so IDs match across the two lists only for the shared switches with IDs 3
        ' to 9.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).InputControlType = 2 '2=Checkbox, 1=Textbox, 4=Combobox
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).NameText = "IgnoreErrors" 'Name-Text property of listview subitem
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).Switch = "-k"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).SyntaxID = 10
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7).PermanentBgColor = globalItemGroup_3_BackgroundColoR_


        'Help 
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).NameText = "Help"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).Switch = "/?"
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).Index = 8
        ' Same action flags as Export's Help row. This row sets no input control type or value
        ' settings.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).ExecuteOnDBLClick = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).IsHelpItem = True
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        ' Help takes the next ID after the last Import switch row, going from 10 to 11, just as
        ' Export's Help goes from 17 to 18. ID 11 belongs to LDAPFilter in the Export list.
        ADCommandsVirtualListviewTree_.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8).SyntaxID = 11

        ''''Sub-Sub-Subitems here are empty for this command (except Help)  

    End Function

End Module
