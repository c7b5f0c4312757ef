' Builds the option list for one command page and hands it back as a MyListviewItemsStruct with
' seventeen entries. Each entry pairs a display name with switch text, an input control kind, a
' colour group and a SyntaxID. Combo-box entries also carry their own small list of choices, each
' with a label and the value text. Unlike the DSGET routines, this one fills its own return value
' and does not write into ADCommandsVirtualListviewTree_. Option Compare Text makes string
' comparisons in this module case-insensitive, and Option Explicit requires every variable to be
' declared.
Option Compare Text
Option Explicit On
Imports CommandXpress.Form1

Module DSAStatistics

    ''' <summary>
    ''' The result is built directly in the function's implicit return variable through the With
    ''' block, so everything set below is what the caller receives. There are no parameters, so each
    ''' call produces the same set of entries.
    ''' </summary>
    Public Function InitializeDSAStatisticsData() As MyListviewItemsStruct

        With InitializeDSAStatisticsData
            ' Count and the array size must agree: ReDim .Item(16) gives indices 0 to 16, which is
            ' the 17 stated here. Adding an entry means raising both numbers, and Help stays at
            ' the highest index.
            .Count = 17
            ReDim .Item(16)
            ' These two flags mark this list as a leaf: ExtractDataOfSelectedItemOnly is False and
            ' IsEndOfBranch is True. The Single/Multiple chooser level set up in
            ' DSGET_Computer_Declarations uses the opposite pair.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies below every valid index from 0 to 16, so at first no entry counts as the
            ' selected one.
            .CurrentlySelectedItem = -1

            'Add SubListview Item n°11 : /LogLevel
            With .Item(0)
                ' In every entry of this list, Index repeats the array position. Keep the two
                ' equal when inserting or reordering entries.
                .Index = 0
                .NameText = "LogLevel"
                ' Every switch in this list except Help ends in a colon, and every entry except
                ' Help sets ConcatenateTextValueToPrevText.
                .Switch = "-loglevel:"
                .InputControlType = InputControlTypeEnum.ComboBox
                'Populate ComboBox
                'Resize 3 items
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "Debug"
                .ComboBoxItems.Item(0).Switch = "debug"
                .ComboBoxItems.Item(1).NameText = "Trace"
                .ComboBoxItems.Item(1).Switch = "trace"
                ' The "(default)" mark is only label text, and nothing here preselects that
                ' choice. Its position also varies from list to list: it is last here but first
                ' for StatsOnly.
                .ComboBoxItems.Item(2).NameText = "Info (default)"
                .ComboBoxItems.Item(2).Switch = "info"
                '----------------------------------
                .ConcatenateTextValueToPrevText = True
                ' Entries 0 to 8 share colour group 1, entries 9 to 11 use group 3, entries 12 to
                ' 15 use group 4, and Help has its own colour.
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID always equals the array index plus 2, so LogLevel gets 2 and Help
                ' closes the range at 18.
                .SyntaxID = 2
            End With

            'Add SubListview Item n°12 : /output
            With .Item(1)
                .Index = 1
                .NameText = "Output"
                .Switch = "-output:"
                .InputControlType = InputControlTypeEnum.ComboBox
                'Populate ComboBox
                'Resize 3 items
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "File"
                .ComboBoxItems.Item(0).Switch = "file"
                .ComboBoxItems.Item(1).NameText = "Screen"
                .ComboBoxItems.Item(1).Switch = "Screen"
                .ComboBoxItems.Item(2).NameText = "Both (default)"
                .ComboBoxItems.Item(2).Switch = "both"
                '----------------------------------
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            'Add SubListview Item n°2 : /s (yes)
            With .Item(2)
                .Index = 2
                .NameText = "Servers"
                .Switch = "-s:"
                ' The TextBox entries leave ComboBoxItems untouched. Unlike the DSGET computer
                ' list, none of them sets QuoteIfSpace.
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            'Add SubListview Item n°2 : /b 
            With .Item(3)
                .Index = 3
                .NameText = "SearchObjectsBaseDN"
                .Switch = "-b:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With


            'Add SubListview Item n° /scope
            With .Item(4)
                .Index = 4
                .NameText = "SearchScope"
                .Switch = "-scope:"
                .InputControlType = InputControlTypeEnum.ComboBox
                'Populate ComboBox
                'Resize 3 items
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "Base"
                ' The scope values are stored in upper case (BASE, ONELEVEL, SUBTREE) while their
                ' labels are in mixed case. Option Compare Text only changes how comparisons in
                ' this module behave, not the text that is stored.
                .ComboBoxItems.Item(0).Switch = "BASE"
                .ComboBoxItems.Item(1).NameText = "One level"
                .ComboBoxItems.Item(1).Switch = "ONELEVEL"
                .ComboBoxItems.Item(2).NameText = "Subtree (default)"
                .ComboBoxItems.Item(2).Switch = "SUBTREE"
                '----------------------------------
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            'Add SubListview Item n° /FILTER
            With .Item(5)
                .Index = 5
                .NameText = "SearchFilter"
                .Switch = "-filter:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With


            'Add SubListview Item n° /sort
            With .Item(6)
                .Index = 6
                .NameText = "Sort"
                .Switch = "-sort:"
                .InputControlType = InputControlTypeEnum.ComboBox
                'Populate ComboBox
                'Resize 2 items
                ReDim .ComboBoxItems.Item(1)
                ' Sort, AddDebugInformation and both check entries use the same True/False pair,
                ' with False marked as default. StatsOnly keeps the same order but puts the
                ' default mark on True.
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "True"
                .ComboBoxItems.Item(0).Switch = "true"
                .ComboBoxItems.Item(1).NameText = "False (default)"
                .ComboBoxItems.Item(1).Switch = "false"
                '----------------------------------
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            'Add SubListview Item n° -t  
            With .Item(7)
                .Index = 7
                .NameText = "StatsOnly"
                .Switch = "-t:"
                .InputControlType = InputControlTypeEnum.ComboBox
                'Populate ComboBox
                'Resize 2 items
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "True (default)"
                .ComboBoxItems.Item(0).Switch = "true"
                .ComboBoxItems.Item(1).NameText = "False"
                .ComboBoxItems.Item(1).Switch = "false"
                '----------------------------------
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            'Add SubListview Item n° /p  
            With .Item(8)
                .Index = 8
                .NameText = "EntriesPerPage"
                .Switch = "-p:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With


            'Add SubListview Item n°9 : /u
            With .Item(9)
                .Index = 9
                .NameText = "User"
                .Switch = "-u:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True

                ' The colour changes to group 3 here and stays there for User,
                ' AuthenticatingDomain and Password.
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 11

            End With

            'Add SubListview Item n°10 : /d
            With .Item(10)
                .Index = 10
                .NameText = "AuthenticatingDomain"
                .Switch = "-d:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 12


            End With

            'Add SubListview Item n°11 : /pwd
            With .Item(11)
                .Index = 11
                .NameText = "Password"
                .Switch = "-pwd:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 13

            End With

            'Add SubListview Item n°11 : /gcattrs
            With .Item(12)
                .Index = 12
                .NameText = "QueryAttributes"
                .Switch = "-gcattrs:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                ' The colour changes to group 4 here and stays there for the following three combo
                ' entries up to index 15.
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 14

            End With

            'Add SubListview Item n°11 : /debug
            With .Item(13)
                .Index = 13
                .NameText = "AddDebugInformation"
                .Switch = "-debug:"
                .InputControlType = InputControlTypeEnum.ComboBox
                'Populate ComboBox


                'Resize 2 items
                ReDim .ComboBoxItems.Item(1)
                ' This is the same two-slot layout as Sort. The Switch values are the lower-case
                ' words true and false, while the labels are capitalised.
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "True"
                .ComboBoxItems.Item(0).Switch = "true"
                .ComboBoxItems.Item(1).NameText = "False (default)"
                .ComboBoxItems.Item(1).Switch = "false"
                '----------------------------------
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 15

            End With


            'Add SubListview Item n°11 : /checkForMangledMemberDn
            With .Item(14)
                .Index = 14
                .NameText = "CheckForMangledRDNsInMemberAttribute"
                .Switch = "-checkForMangledMemberDn:"
                .InputControlType = InputControlTypeEnum.ComboBox
                'Populate ComboBox


                'Resize 2 items
                ReDim .ComboBoxItems.Item(1)
                ' The same True/False pair is repeated entry by entry rather than shared, so a
                ' change to one list does not reach the others.
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "True"
                .ComboBoxItems.Item(0).Switch = "true"
                .ComboBoxItems.Item(1).NameText = "False (default)"
                .ComboBoxItems.Item(1).Switch = "false"
                '----------------------------------
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 16

            End With
            'Add SubListview Item n°11 : /checkForBadSingleValuedAttr
            With .Item(15)
                .Index = 15
                .NameText = "CheckSingleValuedAttrsWithMultipleValues"
                .Switch = "-checkForBadSingleValuedAttr:"
                .InputControlType = InputControlTypeEnum.ComboBox
                'Populate ComboBox


                'Resize 2 items
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "True"
                .ComboBoxItems.Item(0).Switch = "true"
                .ComboBoxItems.Item(1).NameText = "False (default)"
                .ComboBoxItems.Item(1).Switch = "false"
                '----------------------------------
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 17

            End With


            'Add SubListview Item n°20 : /help
            With .Item(16)
                ' Help sets no InputControlType and no ConcatenateTextValueToPrevText, and its
                ' switch has no colon. It is marked by IsHelpItem and ExecuteOnDBLClick instead of
                ' taking a value.
                .Index = 16
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' 18 is the last SyntaxID in the 2 to 18 run. A new entry inserted before Help
                ' would shift both its index and this number.
                .SyntaxID = 18

            End With

        End With


    End Function


End Module
