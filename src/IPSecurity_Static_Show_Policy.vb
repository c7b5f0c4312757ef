' Builds the seven-item parameter list for netsh ipsec static show policy, which
' IPSecurity_Static_Show attaches to its Policy entry. Name and All are both IsRequired and each
' names the other's Switch in its ExclusiveList. Level and Format carry two-choice combos built in
' place, Wide reuses yesNoCombo_, and OutputToFile and Help follow. Each item is stored in the
' slot equal to its Index, with SyntaxID equal to Index + 7, running from 7 for Name to 13 for
' Help. Unlike the filterlist list, it has no Rule or ResolveDNS item.
Option Compare Text
Option Strict On
Option Explicit On

Imports CommandXpress.Form1

Module IPSecurity_Static_Show_Policy
    Public Function InitializeNetshIPSecurityStaticShowPolicyData() As MyListviewItemsStruct
        Dim netshIPSecurityStaticShowPolicyData As MyListviewItemsStruct
        netshIPSecurityStaticShowPolicyData = New MyListviewItemsStruct

        ' Count 7 matches ReDim Item(6), slots 0 through 6.
        netshIPSecurityStaticShowPolicyData.Count = 7
        ReDim netshIPSecurityStaticShowPolicyData.Item(6)
        netshIPSecurityStaticShowPolicyData.ExtractDataOfSelectedItemOnly = False
        netshIPSecurityStaticShowPolicyData.IsEndOfBranch = True
        netshIPSecurityStaticShowPolicyData.CurrentlySelectedItem = -1
        netshIPSecurityStaticShowPolicyData.ParentName = "Netsh IPSecurity Static Show Policy"

        'NAME=                   NAME | all-
        Dim sc_Name As MyListviewItemStruct
        sc_Name = New MyListviewItemStruct
        sc_Name.Index = 0
        sc_Name.NameText = "Name"
        sc_Name.Switch = "name="
        sc_Name.InputControlType = 1
        sc_Name.QuoteIfSpace = True
        sc_Name.IsRequired = True
        ' all- holds only the All item's Switch, since this list has no Rule item.
        sc_Name.ExclusiveList = "all-"
        sc_Name.ConcatenateTextValueToPrevText = True
        sc_Name.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Name.SyntaxID = 7
        netshIPSecurityStaticShowPolicyData.Item(0) = sc_Name

        'All                     all
        Dim sc_All As MyListviewItemStruct
        sc_All = New MyListviewItemStruct
        sc_All.Index = 1
        sc_All.NameText = "All"
        sc_All.Switch = "all"
        ' InputControlType 2 with no ComboBoxItems, as for All in the filterlist and rule lists.
        sc_All.InputControlType = 2
        sc_All.QuoteIfSpace = True
        sc_All.IsRequired = True
        ' name=- points back at the Name item, so the two required items name each other.
        sc_All.ExclusiveList = "name=-"
        sc_All.ConcatenateTextValueToPrevText = True
        sc_All.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_All.SyntaxID = 8
        netshIPSecurityStaticShowPolicyData.Item(1) = sc_All

        'Level=                  LEVEL
        Dim sc_Level As MyListviewItemStruct
        sc_Level = New MyListviewItemStruct
        sc_Level.Index = 2
        sc_Level.NameText = "Level"
        sc_Level.Switch = "level="
        sc_Level.InputControlType = 4
        sc_Level.QuoteIfSpace = True
        sc_Level.ConcatenateTextValueToPrevText = True
        sc_Level.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' Two slots, 0 and 1, match Count 2. The Verbose and Normal entries are the same as Level
        ' in the filterlist and rule lists.
        ReDim sc_Level.ComboBoxItems.Item(1)
        sc_Level.ComboBoxItems.Count = 2
        sc_Level.ComboBoxItems.Item(0).NameText = "Verbose"
        sc_Level.ComboBoxItems.Item(0).Switch = "verbose"
        sc_Level.ComboBoxItems.Item(1).NameText = "Normal"
        sc_Level.ComboBoxItems.Item(1).Switch = "normal"
        ' Level is 10 in the filterlist list and 9 here, one lower because this list has no Rule
        ' item before it.
        sc_Level.SyntaxID = 9
        netshIPSecurityStaticShowPolicyData.Item(2) = sc_Level

        'Format=                 FORMAT
        Dim sc_Format As MyListviewItemStruct
        sc_Format = New MyListviewItemStruct
        sc_Format.Index = 3
        sc_Format.NameText = "Format"
        sc_Format.Switch = "format="
        sc_Format.InputControlType = 4
        sc_Format.QuoteIfSpace = True
        ' ReDim Item(1) and Count 2 must agree, as with Level, giving List at 0 and Table at 1.
        ReDim sc_Format.ComboBoxItems.Item(1)
        sc_Format.ComboBoxItems.Count = 2
        sc_Format.ComboBoxItems.Item(0).NameText = "List"
        sc_Format.ComboBoxItems.Item(0).Switch = "list"
        sc_Format.ComboBoxItems.Item(1).NameText = "Table"
        sc_Format.ComboBoxItems.Item(1).Switch = "table"
        sc_Format.ConcatenateTextValueToPrevText = True
        sc_Format.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Format.SyntaxID = 10
        netshIPSecurityStaticShowPolicyData.Item(3) = sc_Format

        'Wide=                   ( yes | no )
        Dim sc_Wide As MyListviewItemStruct
        sc_Wide = New MyListviewItemStruct
        sc_Wide.Index = 4
        sc_Wide.NameText = "Wide"
        sc_Wide.Switch = "wide="
        sc_Wide.InputControlType = 4
        sc_Wide.QuoteIfSpace = True
        ' Wide takes its choices from yesNoCombo_, the same as in the filterlist and rule lists.
        sc_Wide.ComboBoxItems = yesNoCombo_
        sc_Wide.ConcatenateTextValueToPrevText = True
        sc_Wide.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Wide.SyntaxID = 11
        netshIPSecurityStaticShowPolicyData.Item(4) = sc_Wide

        'OutputToFile
        Dim sc_OutputToFile As MyListviewItemStruct
        sc_OutputToFile = New MyListviewItemStruct
        sc_OutputToFile.Index = 5
        sc_OutputToFile.NameText = "OutputToFile"
        ' Switch is '>' plus a trailing space. This is the only item in the list with a
        ' BrowseDialogType.
        sc_OutputToFile.Switch = "> "
        sc_OutputToFile.InputControlType = 1 'a textbox
        sc_OutputToFile.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        sc_OutputToFile.QuoteIfSpace = True
        sc_OutputToFile.ConcatenateTextValueToPrevText = True
        sc_OutputToFile.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_OutputToFile.SyntaxID = 12
        netshIPSecurityStaticShowPolicyData.Item(5) = sc_OutputToFile

        'HELP=                   /?
        Dim sc_Help As MyListviewItemStruct
        sc_Help = New MyListviewItemStruct
        sc_Help.Index = 6
        sc_Help.NameText = "Help"
        ' Help sets IsHelpItem and ExecuteOnDBLClick and uses the help colour rather than
        ' globalItemGroup_1_BackgroundColoR_, as in the other lists.
        sc_Help.Switch = "/?"
        sc_Help.ExecuteOnDBLClick = True
        sc_Help.PermanentBgColor = globalHelpItemBackgroundColor_
        sc_Help.IsHelpItem = True
        sc_Help.SyntaxID = 13
        netshIPSecurityStaticShowPolicyData.Item(6) = sc_Help

        ' All seven slots, 0 through 6, are assigned by this point.
        Return netshIPSecurityStaticShowPolicyData
    End Function
End Module
