' Builds the option list for the netsh IPSecurity static set policy command: thirteen entries,
' with Help last. Each entry is filled into a reused scratch value and then stored in the slot
' that matches its Index. The list is marked as the end of a branch with no option selected. Name
' and GUID are the only required entries, and each names the other in ExclusiveList. Option
' Compare Text makes string comparisons in the module case-insensitive.
Option Compare Text
Option Explicit On 
Option Strict On

Module IPSecurity_Static_Set_Policy

Public Function InitializeNetshIPSecurityStaticSetPolicyData() As Form1.MyListviewItemsStruct

    Dim x As Form1.MyListviewItemsStruct
    ' Count must equal the ReDim upper bound plus one: upper bound 12 gives slots 0 to 12,
    ' thirteen in all. Setting Count before the ReDim is harmless, since neither line reads the
    ' other.
    x.Count = 13
    ReDim x.Item(12)
    x.ExtractDataOfSelectedItemOnly = False
    x.IsEndOfBranch = True
    ' -1 lies outside the slot range 0 to 12, so it matches no option's Index.
    x.CurrentlySelectedItem = -1
    x.ParentName = "Netsh IPSecurity Static Set Policy"

    Dim tmpListviewItem As Form1.MyListviewItemStruct

    '-----------------------------
    ' NAME
    '-----------------------------
    tmpListviewItem = Nothing
    ' Assigning Nothing just before this resets every field to its default, so settings from the
    ' previous option, such as IsRequired, ExclusiveList or ComboBoxItems, do not carry over; each
    ' block below repeats this reset.
    tmpListviewItem.Index = 0
    tmpListviewItem.NameText = "Name"
    tmpListviewItem.Switch = "name="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    ' ExclusiveList holds other options' switch texts, each ended by a hyphen; here it names
    ' guid=, and the GUID option names name= in turn, so the two required options refer to each
    ' other and editing one side without the other breaks that symmetry.
    tmpListviewItem.ExclusiveList = "guid=-"
    tmpListviewItem.IsRequired = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 7 'syntax color 
    x.Item(0) = tmpListviewItem

    '-----------------------------
    ' GUID
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 1
    tmpListviewItem.NameText = "GUID"
    tmpListviewItem.Switch = "guid="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.IsRequired = True
    tmpListviewItem.ExclusiveList = "name=-"
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 7 'syntax color 
    x.Item(1) = tmpListviewItem

    '-----------------------------
    ' NewName
    '-----------------------------
    tmpListviewItem = Nothing
    ' Name and GUID both use SyntaxID 7, so from here each option's SyntaxID is its Index plus 6;
    ' for example MMPFS at Index 4 gets 10 and Help at Index 12 gets 18.
    tmpListviewItem.Index = 2
    tmpListviewItem.NameText = "NewName"
    tmpListviewItem.Switch = "newname="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 8 'syntax color 
    x.Item(2) = tmpListviewItem

    '-----------------------------
    ' DESCRIPTION
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 3
    tmpListviewItem.NameText = "Description"
    tmpListviewItem.Switch = "description="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 9 'syntax color 
    x.Item(3) = tmpListviewItem

    '-----------------------------
    ' MMPFS
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 4
    tmpListviewItem.NameText = "MMPFS"
    tmpListviewItem.Switch = "mmpfs="
    tmpListviewItem.InputControlType = 4 'combo
    tmpListviewItem.QuoteIfSpace = True
    ' yesNoCombo_ holds its entries in an Item array, and arrays are shared by reference. Every
    ' option assigned this list uses the same entries, so changing one in place changes them all.
    tmpListviewItem.ComboBoxItems = yesNoCombo_
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 10 'syntax color 
    x.Item(4) = tmpListviewItem

    '-----------------------------
    ' QuickModesPerMainMode
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 5
    tmpListviewItem.NameText = "QuickModesPerMainMode"
    ' NameText and Switch differ here (QuickModesPerMainMode against qmpermm=), so neither field
    ' can be derived from the other.
    tmpListviewItem.Switch = "qmpermm="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 11 'syntax color 
    x.Item(5) = tmpListviewItem

    '-----------------------------
    ' MMLifeTime
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 6
    tmpListviewItem.NameText = "MMLifeTime"
    tmpListviewItem.Switch = "mmlifetime="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 12 'syntax color 
    x.Item(6) = tmpListviewItem

    '-----------------------------
    ' ActivateDefaultRule
    '-----------------------------
    tmpListviewItem = Nothing
    ' Unlike MMPFS and Assign, this combo never sets QuoteIfSpace, so the reset above leaves it at
    ' False.
    tmpListviewItem.Index = 7
    tmpListviewItem.NameText = "ActivateDefaultRule"
    tmpListviewItem.Switch = "activatedefaultrule="
    tmpListviewItem.InputControlType = 4 'combo
    tmpListviewItem.ComboBoxItems = yesNoCombo_
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 13 'syntax color 
    x.Item(7) = tmpListviewItem

    '-----------------------------
    ' PollingInterval
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 8
    tmpListviewItem.NameText = "PollingInterval"
    tmpListviewItem.Switch = "pollinginterval="
    tmpListviewItem.InputControlType = 1 'textbox
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 14 'syntax color 
    x.Item(8) = tmpListviewItem

    '-----------------------------
    ' assign
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 9
    tmpListviewItem.NameText = "Assign"
    tmpListviewItem.Switch = "assign="
    tmpListviewItem.InputControlType = 4 'combo
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ComboBoxItems = yesNoCombo_
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 15 'syntax color 
    x.Item(9) = tmpListviewItem

    '-----------------------------
    ' GPOName
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 10
    tmpListviewItem.NameText = "GPOName"
    tmpListviewItem.Switch = "gponame="
    tmpListviewItem.InputControlType = 1 'textbox 
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 16 'syntax color 
    x.Item(10) = tmpListviewItem


    '-----------------------------
    ' MMSecMethods
    '-----------------------------
    tmpListviewItem = Nothing
    tmpListviewItem.Index = 11
    tmpListviewItem.NameText = "MMSecMethods"
    tmpListviewItem.Switch = "mmsecmethods="
    tmpListviewItem.QuoteIfSpace = True
    tmpListviewItem.InputControlType = 1 'textbox 
    tmpListviewItem.ConcatenateTextValueToPrevText = True
    tmpListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    tmpListviewItem.SyntaxID = 17 'syntax color 
    x.Item(11) = tmpListviewItem

    '-----------------------------
    ' HELP
    '-----------------------------
    tmpListviewItem = Nothing
    ' Help stays in the last slot and differs from every other option: it sets no
    ' InputControlType, QuoteIfSpace or ConcatenateTextValueToPrevText, so those keep their
    ' defaults. Instead it uses the help background colour and ExecuteOnDBLClick.
    tmpListviewItem.Index = 12
    tmpListviewItem.NameText = "Help"
    tmpListviewItem.Switch = "/?"
    tmpListviewItem.ExecuteOnDBLClick = True
    tmpListviewItem.PermanentBgColor = globalHelpItemBackgroundColor_
    tmpListviewItem.IsHelpItem = True
    tmpListviewItem.SyntaxID = 18      'syntax color 
    x.Item(12) = tmpListviewItem

    ' Every slot from 0 to 12 was assigned above, so no entry in the returned list is left at
    ' default values.
    Return x

End Function

End Module
