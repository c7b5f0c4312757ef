' Builds the option list for the netsh IPSecurity static show all command: four entries, Format,
' Wide, OutputToFile and Help. Each is filled into a reused scratch value, reset with Nothing and
' stored in the slot equal to its Index. None is required, and none names another in
' ExclusiveList. Option Compare Text makes the module's string comparisons case-insensitive.
Option Compare Text
Option Explicit On 
Option Strict On

Module IPSecurity_Static_Show_All

Public Function InitializeNetshIPSecurityStaticShowAllData() As Form1.MyListviewItemsStruct

    Dim x As Form1.MyListviewItemsStruct
    ' Count 4 matches the ReDim upper bound of 3, and SyntaxID is Index plus 7 throughout, 7 to
    ' 10.
    x.Count = 4
    ReDim x.Item(3)
    x.ExtractDataOfSelectedItemOnly = False
    x.IsEndOfBranch = True
    x.CurrentlySelectedItem = -1
    x.ParentName = "Netsh IPSecurity Static Show All"

    Dim tmpListviewItem As Form1.MyListviewItemStruct

    ' FORMAT (table/list)
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 0
    tmpListviewItem.NameText = "Format"
    tmpListviewItem.Switch = "format="
    tmpListviewItem.InputControlType = 4 'combo
    tmpListviewItem.QuoteIfSpace = True
    ' Format gets its own two-entry array (upper bound 1, Count 2) instead of a shared list; List
    ' and Table map to the lowercase switches list and table.
    ReDim tmpListviewItem.ComboBoxItems.Item(1)
    tmpListviewItem.ComboBoxItems.Count = 2
    tmpListviewItem.ComboBoxItems.Item(0).NameText = "List"
    tmpListviewItem.ComboBoxItems.Item(0).Switch = "list"
    tmpListviewItem.ComboBoxItems.Item(1).NameText = "Table"
    tmpListviewItem.ComboBoxItems.Item(1).Switch = "table"
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 7 'syntax color 
    x.Item(0) = tmpListviewItem

    '-----------------------------
    ' Wide
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 1
    tmpListviewItem.NameText = "Wide"
    tmpListviewItem.Switch = "wide="
    tmpListviewItem.InputControlType = 4 'combo
    tmpListviewItem.QuoteIfSpace = True
    ' Shares the yesNoCombo_ entries by reference with every other yes/no option.
    tmpListviewItem.ComboBoxItems = yesNoCombo_
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 8 'syntax color 
    x.Item(1) = tmpListviewItem
    '-----------------------------
    ' OUTPUT TO FILE
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 2
    tmpListviewItem.NameText = "OutputToFile"
    ' The switch is the command-shell output redirection operator followed by a space, not a name=
    ' pair, and BrowseDialogType selects the SaveFileDialog kind for choosing the target path.
    tmpListviewItem.Switch = "> "
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 9 'syntax color 
    x.Item(2) = tmpListviewItem

    '-----------------------------
    ' HELP
    '-----------------------------
    tmpListviewItem = Nothing
    ' Help stays last and leaves InputControlType, QuoteIfSpace and ConcatenateTextValueToPrevText
    ' at their defaults.
    tmpListviewItem.Index = 3
    tmpListviewItem.NameText = "Help"
    tmpListviewItem.Switch = "/?"
    tmpListviewItem.ExecuteOnDBLClick = True
    tmpListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
    tmpListviewItem.IsHelpItem = True
    tmpListviewItem.SyntaxID = 10      'syntax color 
    x.Item(3) = tmpListviewItem

    Return x

End Function

End Module
