' Builds the item lists that a list-view UI shows for the Netsh RemoteAccess Diagnostics commands.
' Each module holds one function that fills a MyListviewItemsStruct and returns it. Nine of the
' ten functions build leaf lists, marked IsEndOfBranch, of switch items that each end with a "/?"
' help item. The Set builder instead builds a five-entry branch whose entries get their item lists
' in SubListviewItems by calling the five Set_* leaf builders. The builders keep no state of their
' own and only read the shared colours and the shared enabled/disabled combo list, so they can be
' called in any order. Option Compare Text makes string comparisons written in this file
' case-insensitive.
Option Compare Text

Imports CommandXpress.Form1

''' <summary>
''' Leaf builder for Show Configuration. Its six items match those of the Show All and Show
''' Installation builders in order, flags and SyntaxIDs, so the three lists stay identical only if a
''' change is made in all of them.
''' </summary>
Module RemoteAccess_Diagnostics_Show_Configuration


    '--------------------------------------------------------------------------------------------------
    Function InitializeNetshRemoteAccessDiagnosticsShowConfigurationData() As MyListviewItemsStruct


        ' The function name doubles as the return variable, so every field set on it is what the
        ' caller receives. Count is set first because the ReDim on the next line sizes the array
        ' from it.
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.Count = 6
        ' ReDim takes an upper bound, not a length, so Count - 1 = 5 gives slots 0 to 5, one per
        ' item assigned below. If Count and the number of Item(n) assignments ever differ, either
        ' an index goes out of range or a slot is left at its default.
        ReDim InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.Item(InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.Count - 1)
        ' False here, together with IsEndOfBranch True, is the setting every leaf list in this
        ' file uses. The Set builder is the only one that sets True and leaves IsEndOfBranch
        ' unset.
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.IsEndOfBranch = True
        ' -1 lies outside the valid range of 0 to Count - 1, so the list starts with no item
        ' selected.
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.CurrentlySelectedItem = -1

        ' The command words appear only in ParentName. None of the items below repeats them in its
        ' own Switch text.
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.ParentName = "Netsh RemoteAccess Diagnostics Show Configuration"


        ' One working variable is reused for every item. Each block below starts with New, so no
        ' setting from the previous item carries into the next.
        Dim mitm As MyListviewItemStruct


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 0
            .NameText = "Type"
            .Switch = "type="
            .InputControlType = InputControlTypeEnum.ComboBox
            ' Type gets its own two-entry list, built inline, because its choices are file and
            ' email rather than the shared enabled/disabled pair. Count is set before the ReDim
            ' for the same upper-bound reason as the outer array.
            .comboboxitems.Count = 2
            ReDim .comboboxitems.Item(.comboboxitems.Count - 1)
            ' Each entry pairs the label shown in NameText with lowercase Switch text: File with
            ' file, Email with email.
            .comboboxitems.Item(0).NameText = "File"
            .comboboxitems.Item(0).Switch = "file"
            .comboboxitems.Item(1).NameText = "Email"
            .comboboxitems.Item(1).Switch = "email"
            .QuoteIfSpace = True
            ' Type and Destination are the only items in this list marked IsRequired. Compression,
            ' Hours and Verbose leave it unset.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            ' All input items use the group-1 background colour, while the help item takes the
            ' separate help colour.
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID runs from 7 to 12 across the six items in array order. Each later item
            ' takes the next number, so inserting an item means renumbering the ones after it.
            .SyntaxID = 7
        End With
        ' Index, SyntaxID order and array slot all agree (0 here). Keep Index equal to the slot
        ' when inserting or reordering items.
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.Item(0) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 1
            .NameText = "Destination"
            ' Switch texts that take a value end in '=' with no trailing space, and
            ' ConcatenateTextValueToPrevText is set on each of them.
            .Switch = "destination="
            .InputControlType = InputControlTypeEnum.TextBox
            ' A TextBox with a save-file browse dialog, so the destination can be typed or picked
            ' as a path. QuoteIfSpace is set, which matters for paths that contain spaces.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.Item(1) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 2
            .NameText = "Compression"
            .Switch = "compression="
            .InputControlType = InputControlTypeEnum.ComboBox
            ' Compression and Verbose both use the shared enabledDisabledCombo_ list instead of
            ' building their own entries, so their choices follow whatever that shared list holds.
            .comboboxitems = enabledDisabledCombo_
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.Item(2) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 3
            .NameText = "Hours"
            .Switch = "hours="
            ' Hours is free text with no browse dialog. Nothing in this builder limits what may be
            ' typed.
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.Item(3) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 4
            .NameText = "Verbose"
            .Switch = "verbose="
            .InputControlType = InputControlTypeEnum.ComboBox
            .comboboxitems = enabledDisabledCombo_
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11
        End With
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.Item(4) = mitm
        ' The help item is last in every list in this file. It sets neither InputControlType nor
        ' IsRequired, unlike the input items above it.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            ' ExecuteOnDBLClick and IsHelpItem flag the '/?' switch as an action item rather than
            ' an input field.
            .ExecuteOnDBLClick = True
            .permanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 12
        End With
        InitializeNetshRemoteAccessDiagnosticsShowConfigurationData.Item(5) = mitm
    End Function


End Module


''' <summary>
''' Leaf builder for Set CMTracing. It holds one required state choice from the shared
''' enabled/disabled list plus the help item, so Count is 2 and slots 0 and 1 are filled.
''' </summary>
Module RemoteAccess_Diagnostics_Set_CMTracing


    '--------------------------------------------------------------------------------------------------
    Function InitializeNetshRemoteAccessDiagnosticsSetCMTracingData() As MyListviewItemsStruct


        ' Count 2 gives the ReDim an upper bound of 1. The state item takes SyntaxID 7 and help
        ' takes 8.
        InitializeNetshRemoteAccessDiagnosticsSetCMTracingData.Count = 2
        ReDim InitializeNetshRemoteAccessDiagnosticsSetCMTracingData.Item(InitializeNetshRemoteAccessDiagnosticsSetCMTracingData.Count - 1)
        InitializeNetshRemoteAccessDiagnosticsSetCMTracingData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRemoteAccessDiagnosticsSetCMTracingData.IsEndOfBranch = True
        InitializeNetshRemoteAccessDiagnosticsSetCMTracingData.CurrentlySelectedItem = -1

        InitializeNetshRemoteAccessDiagnosticsSetCMTracingData.ParentName = "Netsh RemoteAccess Diagnostics Set CMTracing"

        Dim mitm As MyListviewItemStruct


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 0
            .NameText = "State"
            .Switch = "state="
            .InputControlType = InputControlTypeEnum.ComboBox
            ' State is the only input item in this list, and it is required.
            .comboboxitems = enabledDisabledCombo_
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' Numbering starts again at 7 in each leaf list, so the same SyntaxID value appears in
            ' several lists in this file.
            .SyntaxID = 7
        End With
        InitializeNetshRemoteAccessDiagnosticsSetCMTracingData.Item(0) = mitm

        mitm = New MyListviewItemStruct
        With mitm
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .permanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
        InitializeNetshRemoteAccessDiagnosticsSetCMTracingData.Item(1) = mitm
    End Function


End Module


''' <summary>
''' Builds the same two-item shape as the CMTracing and SecurityEventLog lists, and only ParentName
''' differs among the three. An edit to one does not reach the others.
''' </summary>
Module RemoteAccess_Diagnostics_Set_ModemTracing


    '--------------------------------------------------------------------------------------------------
    Function InitializeNetshRemoteAccessDiagnosticsSetModemTracingData() As MyListviewItemsStruct


        ' Count 2 gives the ReDim an upper bound of 1, matching the state and help items.
        InitializeNetshRemoteAccessDiagnosticsSetModemTracingData.Count = 2
        ReDim InitializeNetshRemoteAccessDiagnosticsSetModemTracingData.Item(InitializeNetshRemoteAccessDiagnosticsSetModemTracingData.Count - 1)
        InitializeNetshRemoteAccessDiagnosticsSetModemTracingData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRemoteAccessDiagnosticsSetModemTracingData.IsEndOfBranch = True
        InitializeNetshRemoteAccessDiagnosticsSetModemTracingData.CurrentlySelectedItem = -1

        InitializeNetshRemoteAccessDiagnosticsSetModemTracingData.ParentName = "Netsh RemoteAccess Diagnostics Set ModemTracing"

        Dim mitm As MyListviewItemStruct


        ' This state item matches the CMTracing one field for field, including SyntaxID 7 and
        ' IsRequired.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 0
            .NameText = "State"
            .Switch = "state="
            .InputControlType = InputControlTypeEnum.ComboBox
            .comboboxitems = enabledDisabledCombo_
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        InitializeNetshRemoteAccessDiagnosticsSetModemTracingData.Item(0) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .permanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
        InitializeNetshRemoteAccessDiagnosticsSetModemTracingData.Item(1) = mitm
    End Function


End Module


''' <summary>
''' Set RASTracing is the one Set subcommand with two required inputs: a free-text component name,
''' then the state choice, then help, for three slots.
''' </summary>
Module RemoteAccess_Diagnostics_Set_RASTracing


    '--------------------------------------------------------------------------------------------------
    Function InitializeNetshRemoteAccessDiagnosticsSetRASTracingData() As MyListviewItemsStruct


        ' Count 3 gives slots 0 to 2. Adding an item means raising Count and moving the help
        ' item's Index and SyntaxID along.
        InitializeNetshRemoteAccessDiagnosticsSetRASTracingData.Count = 3
        ReDim InitializeNetshRemoteAccessDiagnosticsSetRASTracingData.Item(InitializeNetshRemoteAccessDiagnosticsSetRASTracingData.Count - 1)
        InitializeNetshRemoteAccessDiagnosticsSetRASTracingData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRemoteAccessDiagnosticsSetRASTracingData.IsEndOfBranch = True
        InitializeNetshRemoteAccessDiagnosticsSetRASTracingData.CurrentlySelectedItem = -1
        InitializeNetshRemoteAccessDiagnosticsSetRASTracingData.ParentName = "Netsh RemoteAccess Diagnostics Set RASTracing"

        Dim mitm As MyListviewItemStruct

        ' Component comes first, as a plain TextBox with no browse dialog and no fixed list of
        ' choices.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 0
            .NameText = "Component"
            .Switch = "Component="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        InitializeNetshRemoteAccessDiagnosticsSetRASTracingData.Item(0) = mitm


        ' State comes second here, so its SyntaxID is 8 rather than the 7 it has in the other Set
        ' leaf lists.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 1
            .NameText = "State"
            .Switch = "state="
            .InputControlType = InputControlTypeEnum.ComboBox
            .comboboxitems = enabledDisabledCombo_
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        InitializeNetshRemoteAccessDiagnosticsSetRASTracingData.Item(1) = mitm


        ' Help moves to slot 2 with SyntaxID 9 because the component item pushes it down one
        ' place.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .permanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
        InitializeNetshRemoteAccessDiagnosticsSetRASTracingData.Item(2) = mitm
    End Function


End Module


''' <summary>
''' Same two-item layout as the CMTracing and ModemTracing lists: a required enabled/disabled state
''' plus help.
''' </summary>
Module RemoteAccess_Diagnostics_Set_SecurityEventLog


    '--------------------------------------------------------------------------------------------------
    Function InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData() As MyListviewItemsStruct


        ' Count and the ReDim bound follow the same rule as the other two-item lists: 2 entries,
        ' upper bound 1.
        InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData.Count = 2
        ReDim InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData.Item(InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData.Count - 1)
        InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData.IsEndOfBranch = True
        InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData.CurrentlySelectedItem = -1

        InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData.ParentName = "Netsh RemoteAccess Diagnostics Set SecurityEventLog"

        Dim mitm As MyListviewItemStruct

        mitm = New MyListviewItemStruct
        With mitm
            .Index = 0
            .NameText = "State"
            .Switch = "state="
            .InputControlType = InputControlTypeEnum.ComboBox
            .comboboxitems = enabledDisabledCombo_
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData.Item(0) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .permanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
        InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData.Item(1) = mitm
    End Function


End Module


''' <summary>
''' TraceFacilities also has a required state plus help, but its state offers a third choice, so it
''' cannot use the shared enabled/disabled list.
''' </summary>
Module RemoteAccess_Diagnostics_Set_TraceFacilities


    '--------------------------------------------------------------------------------------------------
    Function InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData() As MyListviewItemsStruct


        ' Count stays 2 because the three-choice state still counts as one item. Its choices live
        ' in that item's own comboboxitems array.
        InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData.Count = 2
        ReDim InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData.Item(InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData.Count - 1)
        InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData.IsEndOfBranch = True
        InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData.CurrentlySelectedItem = -1
        InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData.ParentName = "Netsh RemoteAccess Diagnostics Set TraceFacilities"

        Dim mitm As MyListviewItemStruct

        mitm = New MyListviewItemStruct
        With mitm
            .Index = 0
            .NameText = "State"
            .Switch = "state="
            .InputControlType = InputControlTypeEnum.ComboBox
            ' Three inline entries, so Count is 3 and the ReDim bound is 2. The entries sit in the
            ' array in the order enabled, disabled, clear.
            .comboboxitems.Count = 3
            ReDim .comboboxitems.Item(.comboboxitems.Count - 1)
            .comboboxitems.Item(0).NameText = "Enabled"
            .comboboxitems.Item(0).Switch = "enabled"
            .comboboxitems.Item(1).NameText = "Disabled"
            .comboboxitems.Item(1).Switch = "disabled"
            ' Clear is the added entry and follows the same label/lowercase-switch pairing as the
            ' other two.
            .comboboxitems.Item(2).NameText = "Clear"
            .comboboxitems.Item(2).Switch = "clear"
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData.Item(0) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .permanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
        InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData.Item(1) = mitm
    End Function


End Module


''' <summary>
''' Builds the branch one level above the five Set leaf lists. Each entry is a subcommand whose own
''' items come from calling that subcommand's builder.
''' </summary>
Module RemoteAccess_Diagnostics_Set


    '--------------------------------------------------------------------------------------------------
    Function InitializeNetshRemoteAccessDiagnosticsSetData() As MyListviewItemsStruct


        ' Here the array is sized before Count is set, with the literal upper bound 4 giving five
        ' slots. Count = 5 must be kept in step with that literal by hand if an entry is added.
        ReDim InitializeNetshRemoteAccessDiagnosticsSetData.Item(4)
        InitializeNetshRemoteAccessDiagnosticsSetData.Count = 5
        ' True here, with IsEndOfBranch left unset, is the opposite of the setting in every leaf
        ' list in this file.
        InitializeNetshRemoteAccessDiagnosticsSetData.ExtractDataOfSelectedItemOnly = True
        ' As in the leaf lists, -1 means no subcommand is selected when the branch is first built.
        InitializeNetshRemoteAccessDiagnosticsSetData.CurrentlySelectedItem = -1

        InitializeNetshRemoteAccessDiagnosticsSetData.ParentName = "Netsh RemoteAccess Diagnostics Set"

        ' Entries are filled field by field in the array slots the ReDim created, rather than
        ' built in a working variable first.
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(0).NameText = "CMTracing"
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(0).Switch = "cmtracing"
        ' All five entries share SyntaxID 6, one below the 7 that each leaf list starts from.
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(0).SyntaxID = 6
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(0).Index = 0
        ' Calling the CMTracing builder here means every call to this function also rebuilds all
        ' five subcommand lists. Nesting stops there, since each child list is a leaf.
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(0).SubListviewItems = RemoteAccess_Diagnostics_Set_CMTracing.InitializeNetshRemoteAccessDiagnosticsSetCMTracingData()

        InitializeNetshRemoteAccessDiagnosticsSetData.Item(1).NameText = "ModemTracing"
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(1).Switch = "modemtracing"
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(1).SyntaxID = 6
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(1).Index = 1
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(1).SubListviewItems = RemoteAccess_Diagnostics_Set_ModemTracing.InitializeNetshRemoteAccessDiagnosticsSetModemTracingData()

        InitializeNetshRemoteAccessDiagnosticsSetData.Item(2).NameText = "RASTracing"
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(2).Switch = "rastracing"
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(2).SyntaxID = 6
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(2).Index = 2
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(2).SubListviewItems = RemoteAccess_Diagnostics_Set_RASTracing.InitializeNetshRemoteAccessDiagnosticsSetRASTracingData()

        ' The label 'SecEventLog' is shorter than the Switch text 'securityeventlog'. This is the
        ' only entry whose label and switch differ by more than letter case.
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(3).NameText = "SecEventLog"
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(3).Switch = "securityeventlog"
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(3).SyntaxID = 6
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(3).Index = 3
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(3).SubListviewItems = RemoteAccess_Diagnostics_Set_SecurityEventLog.InitializeNetshRemoteAccessDiagnosticsSetSecurityEventLogData()

        InitializeNetshRemoteAccessDiagnosticsSetData.Item(4).NameText = "TraceFacilities"
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(4).Switch = "tracefacilities"
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(4).SyntaxID = 6
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(4).Index = 4
        InitializeNetshRemoteAccessDiagnosticsSetData.Item(4).SubListviewItems = RemoteAccess_Diagnostics_Set_TraceFacilities.InitializeNetshRemoteAccessDiagnosticsSetTraceFacilitiesData()
    End Function


End Module


''' <summary>
''' Show All builds the same six items as Show Configuration and Show Installation, in the same
''' order and with SyntaxIDs 7 to 12. Only ParentName differs.
''' </summary>
Module RemoteAccess_Diagnostics_Show_All


    '--------------------------------------------------------------------------------------------------
    Function InitializeNetshRemoteAccessDiagnosticsShowAllData() As MyListviewItemsStruct


        ' Count 6 gives the ReDim an upper bound of 5: five input items plus help.
        InitializeNetshRemoteAccessDiagnosticsShowAllData.Count = 6
        ReDim InitializeNetshRemoteAccessDiagnosticsShowAllData.Item(InitializeNetshRemoteAccessDiagnosticsShowAllData.Count - 1)
        InitializeNetshRemoteAccessDiagnosticsShowAllData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRemoteAccessDiagnosticsShowAllData.IsEndOfBranch = True
        InitializeNetshRemoteAccessDiagnosticsShowAllData.CurrentlySelectedItem = -1

        InitializeNetshRemoteAccessDiagnosticsShowAllData.ParentName = "Netsh RemoteAccess Diagnostics Show All"

        Dim mitm As MyListviewItemStruct

        ' Type again carries its own file/email list, built inline on each call as in Show
        ' Configuration.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 0
            .NameText = "Type"
            .Switch = "type="
            .InputControlType = InputControlTypeEnum.ComboBox
            .comboboxitems.Count = 2
            ReDim .comboboxitems.Item(.comboboxitems.Count - 1)
            .comboboxitems.Item(0).NameText = "File"
            .comboboxitems.Item(0).Switch = "file"
            .comboboxitems.Item(1).NameText = "Email"
            .comboboxitems.Item(1).Switch = "email"
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        InitializeNetshRemoteAccessDiagnosticsShowAllData.Item(0) = mitm


        ' Destination is required and can be browsed through a save-file dialog, matching the
        ' other two Show lists.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 1
            .NameText = "Destination"
            .Switch = "destination="
            .InputControlType = InputControlTypeEnum.TextBox
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        InitializeNetshRemoteAccessDiagnosticsShowAllData.Item(1) = mitm


        ' Compression, Hours and Verbose stay optional here too, leaving Type and Destination as
        ' the only required items.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 2
            .NameText = "Compression"
            .Switch = "compression="
            .InputControlType = InputControlTypeEnum.ComboBox
            .comboboxitems = enabledDisabledCombo_
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        InitializeNetshRemoteAccessDiagnosticsShowAllData.Item(2) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 3
            .NameText = "Hours"
            .Switch = "hours="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With
        InitializeNetshRemoteAccessDiagnosticsShowAllData.Item(3) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 4
            .NameText = "Verbose"
            .Switch = "verbose="
            .InputControlType = InputControlTypeEnum.ComboBox
            .comboboxitems = enabledDisabledCombo_
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11
        End With
        InitializeNetshRemoteAccessDiagnosticsShowAllData.Item(4) = mitm


        ' Help takes slot 5 and SyntaxID 12, directly after Verbose.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .permanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 12
        End With
        InitializeNetshRemoteAccessDiagnosticsShowAllData.Item(5) = mitm
    End Function


End Module


''' <summary>
''' Show Installation repeats the six-item list of the other two Show builders under its own
''' ParentName.
''' </summary>
Module RemoteAccess_Diagnostics_Show_Installation


    '--------------------------------------------------------------------------------------------------
    Function InitializeNetshRemoteAccessDiagnosticsShowInstallationData() As MyListviewItemsStruct


        ' Same sizing as the other six-item lists: Count 6 and a ReDim upper bound of 5.
        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.Count = 6
        ReDim InitializeNetshRemoteAccessDiagnosticsShowInstallationData.Item(InitializeNetshRemoteAccessDiagnosticsShowInstallationData.Count - 1)
        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.IsEndOfBranch = True
        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.CurrentlySelectedItem = -1

        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.ParentName = "Netsh RemoteAccess Diagnostics Show Installation"

        Dim mitm As MyListviewItemStruct


        ' The Type, Destination, Compression, Hours and Verbose blocks that follow are
        ' field-for-field copies of those in Show All.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 0
            .NameText = "Type"
            .Switch = "type="
            .InputControlType = InputControlTypeEnum.ComboBox
            .comboboxitems.Count = 2
            ReDim .comboboxitems.Item(.comboboxitems.Count - 1)
            .comboboxitems.Item(0).NameText = "File"
            .comboboxitems.Item(0).Switch = "file"
            .comboboxitems.Item(1).NameText = "Email"
            .comboboxitems.Item(1).Switch = "email"
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.Item(0) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 1
            .NameText = "Destination"
            .Switch = "destination="
            .InputControlType = InputControlTypeEnum.TextBox
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.Item(1) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 2
            .NameText = "Compression"
            .Switch = "compression="
            .InputControlType = InputControlTypeEnum.ComboBox
            .comboboxitems = enabledDisabledCombo_
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.Item(2) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 3
            .NameText = "Hours"
            .Switch = "hours="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With
        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.Item(3) = mitm


        mitm = New MyListviewItemStruct
        With mitm
            .Index = 4
            .NameText = "Verbose"
            .Switch = "verbose="
            .InputControlType = InputControlTypeEnum.ComboBox
            .comboboxitems = enabledDisabledCombo_
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11
        End With
        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.Item(4) = mitm
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .permanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 12
        End With
        InitializeNetshRemoteAccessDiagnosticsShowInstallationData.Item(5) = mitm
    End Function


End Module


''' <summary>
''' Dump has one optional output item plus help. The output item is a TextBox whose Switch text is
''' the '&gt;' output redirection operator.
''' </summary>
Module RemoteAccess_Diagnostics_Dump


    '--------------------------------------------------------------------------------------------------
    Function InitializeNetshRemoteAccessDiagnosticsDumpData() As MyListviewItemsStruct


        ' Count 2 gives an upper bound of 1, for the output item and help.
        InitializeNetshRemoteAccessDiagnosticsDumpData.Count = 2
        ReDim InitializeNetshRemoteAccessDiagnosticsDumpData.Item(InitializeNetshRemoteAccessDiagnosticsDumpData.Count - 1)
        InitializeNetshRemoteAccessDiagnosticsDumpData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRemoteAccessDiagnosticsDumpData.IsEndOfBranch = True
        InitializeNetshRemoteAccessDiagnosticsDumpData.CurrentlySelectedItem = -1

        InitializeNetshRemoteAccessDiagnosticsDumpData.ParentName = "Netsh RemoteAccess Diagnostics Dump"

        Dim mitm As MyListviewItemStruct


        ' OutputToFile leaves IsRequired unset, unlike the first item of every other leaf list in
        ' this file.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 0
            .NameText = "OutputToFile"
            ' The Switch text is '>' followed by a space rather than ending in '='. The space is
            ' part of the Switch text itself.
            .Switch = "> "
            .InputControlType = InputControlTypeEnum.TextBox
            ' The save-file browse dialog lets the redirect target be picked as a path.
            ' QuoteIfSpace is set, as on the other path item, Destination.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .permanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        InitializeNetshRemoteAccessDiagnosticsDumpData.Item(0) = mitm
        ' Help sits in slot 1 with SyntaxID 8, as in the other two-item lists.
        mitm = New MyListviewItemStruct
        With mitm
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .permanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
        InitializeNetshRemoteAccessDiagnosticsDumpData.Item(1) = mitm
    End Function


End Module
