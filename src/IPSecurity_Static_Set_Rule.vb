' Builds the option list for the netsh IPSecurity static set rule command: fourteen entries, with
' Help last. Each entry is filled into a reused scratch value, reset with Nothing and stored in
' the slot equal to its Index. Name and ID are required and name each other in ExclusiveList;
' Policy is required on its own, and every other option is optional. Yes/no combos point at the
' shared yesNoCombo_ list, while ConnectionType builds a private three-entry list. Option Compare
' Text makes the module's string comparisons case-insensitive.
Option Compare Text
Option Explicit On 
Option Strict On

Module IPSecurity_Static_Set_Rule

Public Function InitializeNetshIPSecurityStaticSetRuleData() As Form1.MyListviewItemsStruct

    Dim x As Form1.MyListviewItemsStruct
    ' ReDim with upper bound 13 gives slots 0 to 13, so Count is 14; both must change together
    ' when an option is added.
    x.Count = 14
    ReDim x.Item(13)
    x.ExtractDataOfSelectedItemOnly = False
    x.IsEndOfBranch = True
    ' -1 is outside 0 to 13, so it matches no option's Index.
    x.CurrentlySelectedItem = -1
    x.ParentName = "Netsh IPSecurity Static Set Rule"

    Dim tmpListviewItem As Form1.MyListviewItemStruct

    '-----------------------------
    ' NAME
    '-----------------------------
    tmpListviewItem = Nothing
    ' SyntaxID equals Index plus 7 for every option in this list, from Name at 7 to Help at 20.
    ' When inserting an option, keep that offset and renumber the options after it.
    tmpListviewItem.Index = 0
    tmpListviewItem.NameText = "Name"
    tmpListviewItem.Switch = "name="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.IsRequired = True
    ' ExclusiveList lists switch texts, each ended by a hyphen: Name names id= and ID names name=
    ' in turn, so the pair refers to each other and must be edited together.
    tmpListviewItem.ExclusiveList = "id=-"
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 7 'syntax color 
    x.Item(0) = tmpListviewItem

    '-----------------------------
    ' ID
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 1
    tmpListviewItem.NameText = "ID"
    tmpListviewItem.Switch = "id="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ExclusiveList = "name=-"
    tmpListviewItem.IsRequired = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 8 'syntax color 
    x.Item(1) = tmpListviewItem

    '-----------------------------
    ' Policy
    '-----------------------------
    tmpListviewItem = Nothing
    ' Policy is marked required but has no ExclusiveList, so no other option is named as its
    ' alternative.
    tmpListviewItem.Index = 2
    tmpListviewItem.NameText = "Policy"
    tmpListviewItem.Switch = "policy="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.IsRequired = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 9 'syntax color 
    x.Item(2) = tmpListviewItem

    '-----------------------------
    ' NewName
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 3
    tmpListviewItem.NameText = "NewName"
    tmpListviewItem.Switch = "newname="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 10 'syntax color 
    x.Item(3) = tmpListviewItem

    '-----------------------------
    ' DESCRIPTION
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 4
    tmpListviewItem.NameText = "Description"
    tmpListviewItem.Switch = "description="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 11 'syntax color 
    x.Item(4) = tmpListviewItem

    '-----------------------------
    ' FilterList
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 5
    tmpListviewItem.NameText = "FilterList"
    tmpListviewItem.Switch = "filterlist="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 12			    ' syntax color 
    x.Item(5) = tmpListviewItem

    '-----------------------------
    ' FilterAction
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 6
    tmpListviewItem.NameText = "FilterAction"
    tmpListviewItem.Switch = "filteraction="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 13 'syntax color 
    x.Item(6) = tmpListviewItem

    '-----------------------------
    ' Tunnel
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 7
    tmpListviewItem.NameText = "Tunnel"
    tmpListviewItem.Switch = "tunnel="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 14 'syntax color 
    x.Item(7) = tmpListviewItem

    '-----------------------------
    ' ConnectionType
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 8
    tmpListviewItem.NameText = "ConnectionType"
    ' The switch conntype= is shorter than the display name ConnectionType, so the two fields
    ' cannot be derived from each other.
    tmpListviewItem.Switch = "conntype="
    tmpListviewItem.InputControlType = 4 'combo
    ' ReDim on the freshly reset value gives this option its own array, unlike the shared
    ' yesNoCombo_; upper bound 2 means three entries, matching Count 3. Each entry pairs a display
    ' name with a lowercase switch, e.g. DialUp and dialup.
    ReDim tmpListviewItem.ComboBoxItems.Item(2)
    tmpListviewItem.ComboBoxItems.Count = 3
    tmpListviewItem.ComboBoxItems.Item(0).NameText = "LAN"
    tmpListviewItem.ComboBoxItems.Item(0).Switch = "lan"
    tmpListviewItem.ComboBoxItems.Item(1).NameText = "DialUp"
    tmpListviewItem.ComboBoxItems.Item(1).Switch = "dialup"
    tmpListviewItem.ComboBoxItems.Item(2).NameText = "All"
    tmpListviewItem.ComboBoxItems.Item(2).Switch = "all"
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 15 'syntax color 
    x.Item(8) = tmpListviewItem

    '-----------------------------
    ' Activate
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 9
    tmpListviewItem.NameText = "Activate"
    tmpListviewItem.Switch = "activate="
    tmpListviewItem.InputControlType = 4 'combo
    ' yesNoCombo_ is shared through its Item array. Altering its entries in place affects every
    ' option that uses it.
    tmpListviewItem.ComboBoxItems = yesNoCombo_
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 16 'syntax color 
    x.Item(9) = tmpListviewItem

    '-----------------------------
    ' Kerberos
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 10
    tmpListviewItem.NameText = "Kerberos"
    tmpListviewItem.Switch = "kerberos="
    ' Kerberos, like Activate and ConnectionType, leaves QuoteIfSpace at False, whereas every
    ' textbox option in this list sets it.
    tmpListviewItem.InputControlType = 4 'combo
    tmpListviewItem.ComboBoxItems = yesNoCombo_
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 17 'syntax color 
    x.Item(10) = tmpListviewItem

    '-----------------------------
    ' PresharedKey
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 11
    tmpListviewItem.NameText = "PresharedKey"
    ' The display name PresharedKey maps to the short switch psk=, and its value is typed into a
    ' plain textbox like the other free-text options.
    tmpListviewItem.Switch = "psk="
    tmpListviewItem.InputControlType = 1 'textbox 
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 18 'syntax color 
    x.Item(11) = tmpListviewItem

    '-----------------------------
    ' RootCA
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 12
    tmpListviewItem.NameText = "RootCA"
    tmpListviewItem.Switch = "rootca="
    tmpListviewItem.InputControlType = 1 'textbox 
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 19 'syntax color 
    x.Item(12) = tmpListviewItem

    '-----------------------------
    ' HELP
    '-----------------------------
    tmpListviewItem = Nothing
    ' Help closes the list with Index 13 and SyntaxID 20. It sets no InputControlType,
    ' QuoteIfSpace or ConcatenateTextValueToPrevText, so those keep their defaults, and it uses
    ' the help background colour with ExecuteOnDBLClick.
    tmpListviewItem.Index = 13
    tmpListviewItem.NameText = "Help"
    tmpListviewItem.Switch = "/?"
    tmpListviewItem.ExecuteOnDBLClick = True
    tmpListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
    tmpListviewItem.IsHelpItem = True
    tmpListviewItem.SyntaxID = 20      'syntax color 
    x.Item(13) = tmpListviewItem

    ' All fourteen slots were assigned above, so no entry in the returned list is left at default
    ' values.
    Return x

End Function


End Module
