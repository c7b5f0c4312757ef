''' <summary>
''' Builds the table of NTBackup command-line options for a listview, returned as one item set of
''' the type nested in Form1. InitializeNTBackupData fills 21 entries. Each entry pairs a displayed
''' name with its switch text, an input control kind, a syntax ID and a background colour that
''' groups related options. Some entries carry an ExclusiveList of switches they conflict with.
''' Combo entries take their choices either from the shared yes/no and on/off lists in structures or
''' from lists built inline. The set is marked as the end of its branch and starts with nothing
''' selected.
''' </summary>
Module NTBackup_Declarations

    ''' <summary>
    ''' Public module-level item set, so one instance is shared by any code in the project that
    ''' reads or assigns it.
    ''' </summary>
    Public branch_ As Form1.MyListviewItemsStruct

#Region "NTBackup"

    'Initialize the listviewItemGroup with the NTBackup data
    Function InitializeNTBackupData() As Form1.MyListviewItemsStruct
        ' Each call creates a new LVData and fills every entry by hand, so the returned table is
        ' built fresh rather than reused between calls.
        Dim LVData As New Form1.MyListviewItemsStruct
        With LVData
            ' ReDim with upper bound 20 gives 21 slots, indices 0 to 20, and Count must match
            ' that; adding an option means raising both numbers together.
            ReDim .Item(20)
            .Count = 21
            .ExtractDataOfSelectedItemOnly = False  'In the main form, we will be extracting data of checked items
            .IsEndOfBranch = True 'This is the end of this branch
            ' -1 lies outside the valid 0 to 20 index range, so it marks that no entry is selected
            ' yet.
            .CurrentlySelectedItem = -1
            .ParentName = "NTBackup"  'Not used in this case, but could be useful, so I'll put it down in case someone wants the exe for own purposes.

            ' For every entry SyntaxID equals Index plus 2, running from 2 here to 22 for Help, so
            ' a new entry inserted in the middle would shift that pattern.
            .Item(0).Index = 0
            .Item(0).NameText = "Backup"
            .Item(0).InputControlType = InputControlTypeEnum.CheckBox
            .Item(0).IsChecked = True
            .Item(0).IsCheckedInListview = True 'IsRequired is true, but we'll just show it as checked, but not disabled or dimmed
            .Item(0).Switch = "Backup"
            .Item(0).SyntaxID = 2
            ' Items 0 and 2 are the only ones marked required, and this one alone is also
            ' read-only, so the Backup entry stays checked.
            .Item(0).IsRequired = True
            .Item(0).IsReadOnly = True
            .Item(0).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .Item(1).Index = 1
            .Item(1).InputControlType = InputControlTypeEnum.CheckBox
            .Item(1).NameText = "SystemState"
            .Item(1).Switch = "SystemState"
            .Item(1).SyntaxID = 3
            .Item(1).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_


            ' This is the only entry with no Switch assigned, so its value has no switch text in
            ' front of it, unlike every other option.
            .Item(2).Index = 2
            .Item(2).InputControlType = InputControlTypeEnum.TextBox
            .Item(2).NameText = "SelectionFile"
            .Item(2).BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            ' The filter uses the standard file dialog format of description and pattern pairs
            ' separated by bars, here two pairs, with the second allowing any file.
            .Item(2).FileFilterString = "Backup Selection files(*.bks)|*.bks|All files (*.*)|*.*"
            .Item(2).QuoteIfSpace = True  'space is a concern
            .Item(2).SyntaxID = 4
            .Item(2).IsRequired = True
            .Item(2).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .Item(3).Index = 3
            .Item(3).InputControlType = InputControlTypeEnum.TextBox
            .Item(3).NameText = "JobName"
            .Item(3).QuoteIfSpace = True 'space might be a concern
            .Item(3).Switch = "/J"
            .Item(3).SyntaxID = 5
            .Item(3).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .Item(4).Index = 4
            .Item(4).InputControlType = InputControlTypeEnum.TextBox
            .Item(4).NameText = "PoolName"
            .Item(4).QuoteIfSpace = True 'space is a concern
            .Item(4).Switch = "/P"
            .Item(4).SyntaxID = 6
            ' Each of the items for /A, /G, /F and /T lists /P- in turn, so /P and those four
            ' switches exclude each other from both sides.
            .Item(4).ExclusiveList = "/A-/G-/F-/T-" 'Incompatible switch  'note: "/A-" denotes "/A" was explicitly toggled off
            .Item(4).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .Item(5).Index = 5
            .Item(5).InputControlType = InputControlTypeEnum.TextBox
            .Item(5).NameText = "GUIDName"
            .Item(5).QuoteIfSpace = True 'space is a concern
            .Item(5).Switch = "/G"
            .Item(5).SyntaxID = 7
            .Item(5).ExclusiveList = "/P-"
            .Item(5).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .Item(6).Index = 6
            .Item(6).InputControlType = InputControlTypeEnum.TextBox
            .Item(6).NameText = "TapeName"
            .Item(6).QuoteIfSpace = True 'space is a concern
            .Item(6).Switch = "/T"
            .Item(6).SyntaxID = 8
            .Item(6).ExclusiveList = "/P-"
            .Item(6).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .Item(7).Index = 7
            .Item(7).InputControlType = InputControlTypeEnum.TextBox
            .Item(7).NameText = "MediaName"
            .Item(7).QuoteIfSpace = True 'space is a concern
            .Item(7).Switch = "/N"
            .Item(7).SyntaxID = 9
            ' Item 12 lists /N- as well, so /N and /A exclude each other in both directions.
            .Item(7).ExclusiveList = "/A-"
            .Item(7).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .Item(8).Index = 8
            .Item(8).InputControlType = InputControlTypeEnum.TextBox
            .Item(8).NameText = "BackupFileName"
            .Item(8).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            ' Unlike the selection file, this uses a save dialog with a single .bkf pattern, since
            ' the target file may not exist yet.
            .Item(8).FileFilterString = "Backup files(*.bkf)|*.bkf"
            .Item(8).QuoteIfSpace = True 'space is a concern
            .Item(8).Switch = "/F"
            .Item(8).SyntaxID = 10
            .Item(8).ExclusiveList = "/P-/G-/T-"
            .Item(8).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .Item(9).Index = 9
            .Item(9).InputControlType = InputControlTypeEnum.TextBox
            .Item(9).NameText = "Description"
            .Item(9).QuoteIfSpace = True 'space is a concern
            .Item(9).Switch = "/D"
            .Item(9).SyntaxID = 11
            .Item(9).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .Item(10).Index = 10
            .Item(10).InputControlType = InputControlTypeEnum.TextBox
            .Item(10).NameText = "ServerDirServiceFile"
            .Item(10).QuoteIfSpace = True 'space is a concern
            .Item(10).Switch = "/DS"
            .Item(10).SyntaxID = 12
            ' Colours mark the groups: items 0 to 9 use group 1, items 10 and 11 group 2, items 12
            ' to 19 group 3 and Help alone group 4.
            .Item(10).PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_

            .Item(11).Index = 11
            .Item(11).InputControlType = InputControlTypeEnum.TextBox
            .Item(11).NameText = "ServerInfoStoreFile"
            .Item(11).QuoteIfSpace = True 'space is a concern
            .Item(11).Switch = "/IS"
            .Item(11).SyntaxID = 13
            .Item(11).PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_

            .Item(12).Index = 12
            .Item(12).InputControlType = InputControlTypeEnum.CheckBox
            .Item(12).NameText = "AppendBackup"
            .Item(12).Switch = "/A"
            .Item(12).SyntaxID = 14
            .Item(12).ExclusiveList = "/P-/N-"
            .Item(12).PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_

            .Item(13).Index = 13
            .Item(13).InputControlType = InputControlTypeEnum.ComboBox
            .Item(13).NameText = "Verify"
            .Item(13).Switch = "/V:" 'NTBackup considers ":" as switch delimiter, as Veritys and restricts are used like this too: /R:Yes, /V:No and /RS:Yes
            ' The concatenation flag is set on exactly the entries whose switch ends with a colon
            ' (items 13, 14, 15, 17, 18 and 19); item 16, with /M, has neither.
            .Item(13).ConcatenateTextValueToPrevText = True
            .Item(13).SyntaxID = 15
            ' Verify, Restrict and RemoteStorageData share the yes/no list from structures, while
            ' items 18 and 19 use the on/off list.
            .Item(13).ComboBoxItems = structures.yesNoCombo_
            .Item(13).PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_

            .Item(14).Index = 14
            .Item(14).InputControlType = InputControlTypeEnum.ComboBox
            .Item(14).NameText = "Restrict"
            .Item(14).Switch = "/R:"
            .Item(14).ConcatenateTextValueToPrevText = True
            .Item(14).ComboBoxItems = structures.yesNoCombo_
            .Item(14).SyntaxID = 16
            .Item(14).PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_

            .Item(15).Index = 15
            .Item(15).InputControlType = InputControlTypeEnum.ComboBox
            .Item(15).NameText = "Logging"
            .Item(15).Switch = "/L:"
            .Item(15).ConcatenateTextValueToPrevText = True
            .Item(15).SyntaxID = 17
            .Item(15).PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            ' Upper bound 2 gives three choices, matched by Count 3; each choice's Switch is a
            ' single letter (f, s, n) that differs from its displayed name.
            ReDim .Item(15).ComboBoxItems.Item(2)
            .Item(15).ComboBoxItems.Count = 3
            .Item(15).ComboBoxItems.Item(0).NameText = "Full"
            .Item(15).ComboBoxItems.Item(0).Switch = "f"
            .Item(15).ComboBoxItems.Item(1).NameText = "Summary"
            .Item(15).ComboBoxItems.Item(1).Switch = "s"
            .Item(15).ComboBoxItems.Item(2).NameText = "None"
            .Item(15).ComboBoxItems.Item(2).Switch = "n"

            .Item(16).Index = 16
            .Item(16).InputControlType = InputControlTypeEnum.ComboBox
            .Item(16).NameText = "BackupType"
            .Item(16).Switch = "/M"
            .Item(16).SyntaxID = 18
            .Item(16).PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            ' Upper bound 4 gives five choices with Count 5; here each choice's Switch is
            ' identical to its displayed name.
            ReDim .Item(16).ComboBoxItems.Item(4)
            .Item(16).ComboBoxItems.Count = 5
            .Item(16).ComboBoxItems.Item(0).NameText = "Normal"
            .Item(16).ComboBoxItems.Item(0).Switch = "Normal"
            .Item(16).ComboBoxItems.Item(1).NameText = "Copy"
            .Item(16).ComboBoxItems.Item(1).Switch = "Copy"
            .Item(16).ComboBoxItems.Item(2).NameText = "Differential"
            .Item(16).ComboBoxItems.Item(2).Switch = "Differential"
            .Item(16).ComboBoxItems.Item(3).NameText = "Incremental"
            .Item(16).ComboBoxItems.Item(3).Switch = "Incremental"
            .Item(16).ComboBoxItems.Item(4).NameText = "Daily"
            .Item(16).ComboBoxItems.Item(4).Switch = "Daily"

            .Item(17).Index = 17
            .Item(17).InputControlType = InputControlTypeEnum.ComboBox
            .Item(17).NameText = "RemoteStorageData" '... because listview does not support ":" in text
            .Item(17).Switch = "/RS:"
            .Item(17).ComboBoxItems = structures.yesNoCombo_
            .Item(17).ConcatenateTextValueToPrevText = True
            .Item(17).SyntaxID = 19
            .Item(17).PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_

            .Item(18).Index = 18
            .Item(18).InputControlType = InputControlTypeEnum.ComboBox
            .Item(18).NameText = "HardwareCompression"
            .Item(18).Switch = "/HC:"
            .Item(18).ConcatenateTextValueToPrevText = True
            .Item(18).SyntaxID = 20
            .Item(18).ComboBoxItems = structures.onOffCombo_
            .Item(18).PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_

            .Item(19).Index = 19
            .Item(19).InputControlType = InputControlTypeEnum.ComboBox
            .Item(19).NameText = "VolumeShadow"
            .Item(19).Switch = "/SNAP:"
            .Item(19).ConcatenateTextValueToPrevText = True
            .Item(19).SyntaxID = 21
            .Item(19).ComboBoxItems = structures.onOffCombo_
            .Item(19).PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_

            ' No InputControlType is assigned here, so Help keeps the structure's default for that
            ' field; ExecuteOnDBLClick and IsHelpItem are set on this entry only.
            .Item(20).NameText = "Help" 'We'll treat help as just another commandline item
            .Item(20).Switch = "/?"
            .Item(20).Index = 20
            .Item(20).ExecuteOnDBLClick = True
            .Item(20).IsHelpItem = True
            .Item(20).PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .Item(20).SyntaxID = 22

        End With
        ' The filled set is handed back to the caller; this module does not keep a copy of it.
        Return LVData
    End Function

#End Region


End Module
