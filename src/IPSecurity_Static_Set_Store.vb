' Builds the option list for the netsh IPSecurity static set store command: three entries, ending
' with Help, each filled into a reused scratch value and stored by Index. The list is marked as
' the end of a branch with no option selected. Option Compare Text makes string comparisons in the
' module case-insensitive.
Option Compare Text
Option Explicit On 
Option Strict On

Module IPSecurity_Static_Set_Store

Public Function InitializeNetshIPSecurityStaticSetStoreData() As Form1.MyListviewItemsStruct

    Dim x As Form1.MyListviewItemsStruct

    ' Count 3 matches the ReDim upper bound of 2 (slots 0 to 2), and SyntaxID runs at Index plus
    ' 7, from 7 to 9.
    x.Count = 3
    ReDim x.Item(2)
    x.ExtractDataOfSelectedItemOnly = False
    x.IsEndOfBranch = True
    x.CurrentlySelectedItem = -1
    x.ParentName = "Netsh IPSecurity Static Set Store"

    Dim tmpListviewItem As Form1.MyListviewItemStruct

    '-----------------------------
    ' Location
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 0
    tmpListviewItem.NameText = "Location"
    tmpListviewItem.Switch = "location="
    tmpListviewItem.InputControlType = 4 'combo
    tmpListviewItem.IsRequired = True
    ' Location is the only required option here. It builds its own three-entry combo array rather
    ' than sharing one, and each entry pairs a display name with its lowercase switch, e.g. Domain
    ' and domain.
    ReDim tmpListviewItem.ComboBoxItems.Item(2)
    tmpListviewItem.ComboBoxItems.Count = 3
    tmpListviewItem.ComboBoxItems.Item(0).NameText = "Local"
    tmpListviewItem.ComboBoxItems.Item(0).Switch = "local"
    tmpListviewItem.ComboBoxItems.Item(1).NameText = "Persistent"
    tmpListviewItem.ComboBoxItems.Item(1).Switch = "persistent"
    tmpListviewItem.ComboBoxItems.Item(2).NameText = "Domain"
    tmpListviewItem.ComboBoxItems.Item(2).Switch = "domain"
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 7 'syntax color 
    x.Item(0) = tmpListviewItem

    '-----------------------------
    ' DOMAIN
    '-----------------------------
    tmpListviewItem = Nothing
    ' This option reuses the word of the third Location entry but is a separate free-text option,
    ' with switch domain= and no IsRequired.
    tmpListviewItem.Index = 1
    tmpListviewItem.NameText = "Domain"
    tmpListviewItem.Switch = "domain="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 8 'syntax color 
    x.Item(1) = tmpListviewItem

    '-----------------------------
    ' HELP
    '-----------------------------
    tmpListviewItem = Nothing
    ' Help stays last and leaves InputControlType, QuoteIfSpace and ConcatenateTextValueToPrevText
    ' at their defaults.
    tmpListviewItem.Index = 2
    tmpListviewItem.NameText = "Help"
    tmpListviewItem.Switch = "/?"
    tmpListviewItem.ExecuteOnDBLClick = True
    tmpListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
    tmpListviewItem.IsHelpItem = True
    tmpListviewItem.SyntaxID = 9      'syntax color 
    x.Item(2) = tmpListviewItem


    Return x

End Function

End Module
