' Builds the option list for the netsh IPSecurity static show filteraction command: eight entries,
' with Help last. Each entry is filled into a reused scratch value, reset with Nothing and stored
' in the slot equal to its Index. Name, Rule and All are all marked required, and each names the
' other two in ExclusiveList. Level, Format and Wide are combos and OutputToFile takes a path.
' Option Compare Text makes the module's string comparisons case-insensitive.
Option Compare Text
Option Explicit On 
Option Strict On

Module IPSecurity_Static_Show_FilterAction

Public Function InitializeNetshIPSecurityStaticShowFilterActionData() As Form1.MyListviewItemsStruct

    Dim x As Form1.MyListviewItemsStruct
    ' Count 8 matches the ReDim upper bound of 7 (slots 0 to 7), and SyntaxID is Index plus 7 for
    ' every option, 7 to 14.
    x.Count = 8
    ReDim x.Item(7)
    x.ExtractDataOfSelectedItemOnly = False
    x.IsEndOfBranch = True
    x.CurrentlySelectedItem = -1
    x.ParentName = "Netsh IPSecurity Static Show FilterAction"

    Dim tmpListviewItem As Form1.MyListviewItemStruct

    '-----------------------------
    ' NAME
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 0
    tmpListviewItem.NameText = "Name"
    tmpListviewItem.Switch = "name="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.IsRequired = True
    ' ExclusiveList entries are each ended by a hyphen, so all-rule=- names the All switch all and
    ' the Rule switch rule=. The Rule and All options list their two partners the same way, so an
    ' edit to one of the three lists should be carried to the other two.
    tmpListviewItem.ExclusiveList = "all-rule=-"
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 7 'syntax color 
    x.Item(0) = tmpListviewItem

    '-----------------------------
    ' RULE
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 1
    tmpListviewItem.NameText = "Rule"
    tmpListviewItem.Switch = "rule="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.IsRequired = True
    tmpListviewItem.ExclusiveList = "all-name=-"
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 8 'syntax color 
    x.Item(1) = tmpListviewItem

    '-----------------------------
    ' ALL
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 2
    tmpListviewItem.NameText = "All"
    tmpListviewItem.Switch = "all"
    ' All is the only checkbox here, and its switch is the bare word all with no equals sign,
    ' unlike name= and rule=.
    tmpListviewItem.InputControlType = 2 'checkbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.IsRequired = True
    tmpListviewItem.ExclusiveList = "name=-rule=-"
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 9 'syntax color 
    x.Item(2) = tmpListviewItem

    ' Level (verbose/normal)
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 3
    tmpListviewItem.NameText = "Level"
    tmpListviewItem.Switch = "level="
    tmpListviewItem.InputControlType = 4 'combo
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    ' Level builds its own two-entry array, Verbose and Normal with lowercase switches, after
    ' setting the colour and ConcatenateTextValueToPrevText; the order of these assignments to
    ' separate fields has no effect.
    ReDim tmpListviewItem.ComboBoxItems.Item(1)
    tmpListviewItem.ComboBoxItems.Count = 2
    tmpListviewItem.ComboBoxItems.Item(0).NameText = "Verbose"
    tmpListviewItem.ComboBoxItems.Item(0).Switch = "verbose"
    tmpListviewItem.ComboBoxItems.Item(1).NameText = "Normal"
    tmpListviewItem.ComboBoxItems.Item(1).Switch = "normal"
    tmpListviewItem.SyntaxID = 10 'syntax color 
    x.Item(3) = tmpListviewItem

    ' FORMAT (table/list)
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 4
    tmpListviewItem.NameText = "Format"
    tmpListviewItem.Switch = "format="
    tmpListviewItem.InputControlType = 4 'combo
    tmpListviewItem.QuoteIfSpace = True
    ' Format owns a separate two-entry array, List and Table, with the same content as the one in
    ' the show all list.
    ReDim tmpListviewItem.ComboBoxItems.Item(1)
    tmpListviewItem.ComboBoxItems.Count = 2
    tmpListviewItem.ComboBoxItems.Item(0).NameText = "List"
    tmpListviewItem.ComboBoxItems.Item(0).Switch = "list"
    tmpListviewItem.ComboBoxItems.Item(1).NameText = "Table"
    tmpListviewItem.ComboBoxItems.Item(1).Switch = "table"
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 11 'syntax color 
    x.Item(4) = tmpListviewItem

    '-----------------------------
    ' Wide
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 5
    tmpListviewItem.NameText = "Wide"
    tmpListviewItem.Switch = "wide="
    tmpListviewItem.InputControlType = 4 'combo
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ComboBoxItems = yesNoCombo_
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 12 'syntax color 
    x.Item(5) = tmpListviewItem
    '-----------------------------
    ' OUTPUT TO FILE
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 6
    tmpListviewItem.NameText = "OutputToFile"
    ' The switch is the shell output redirection operator plus a space, and BrowseDialogType picks
    ' the SaveFileDialog kind for choosing the file path.
    tmpListviewItem.Switch = "> "
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 13 'syntax color 
    x.Item(6) = tmpListviewItem

    '-----------------------------
    ' HELP
    '-----------------------------
    tmpListviewItem = Nothing
    ' Help closes the list at Index 7 and SyntaxID 14, leaving InputControlType, QuoteIfSpace and
    ' ConcatenateTextValueToPrevText at their defaults.
    tmpListviewItem.Index = 7
    tmpListviewItem.NameText = "Help"
    tmpListviewItem.Switch = "/?"
    tmpListviewItem.ExecuteOnDBLClick = True
    tmpListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
    tmpListviewItem.IsHelpItem = True
    tmpListviewItem.SyntaxID = 14      'syntax color 
    x.Item(7) = tmpListviewItem

    Return x

End Function

End Module
