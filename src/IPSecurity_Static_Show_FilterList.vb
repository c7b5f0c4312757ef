' Builds the parameter list for netsh ipsec static show filterlist. The list has nine items, each
' a MyListviewItemStruct filled field by field and stored in the slot equal to its Index. Unlike
' the command menus above it, the list sets ExtractDataOfSelectedItemOnly to False and
' IsEndOfBranch to True; IPSecurity_Static_Show attaches it to its FilterList entry. Name, Rule
' and All are IsRequired, and each one's ExclusiveList names the Switch values of the other two.
' Level and Format offer two choices built here, ResolveDNS and Wide take yesNoCombo_, and
' OutputToFile and Help close the list.
Option Compare Text
Option Strict On
Option Explicit On

Imports CommandXpress.Form1

Module IPSecurity_Static_Show_FilterList
    Public Function InitializeNetshIPSecurityStaticShowFilterListData() As MyListviewItemsStruct
        Dim netshIPSecurityStaticShowFilterListData As MyListviewItemsStruct
        netshIPSecurityStaticShowFilterListData = New MyListviewItemsStruct

        ' Count is set before the ReDim here, the reverse of the menu files. The two are separate
        ' fields, so the order has no effect, but Count 9 must match Item(8), slots 0 through 8.
        netshIPSecurityStaticShowFilterListData.Count = 9
        ReDim netshIPSecurityStaticShowFilterListData.Item(8)
        netshIPSecurityStaticShowFilterListData.ExtractDataOfSelectedItemOnly = False
        netshIPSecurityStaticShowFilterListData.IsEndOfBranch = True
        netshIPSecurityStaticShowFilterListData.CurrentlySelectedItem = -1
        netshIPSecurityStaticShowFilterListData.ParentName = "Netsh IPSecurity Static Show FilterList"


        'Name=                   NAME | all-rule
        Dim sc_Name As MyListviewItemStruct
        sc_Name = New MyListviewItemStruct
        sc_Name.Index = 0
        sc_Name.NameText = "Name"
        sc_Name.Switch = "name="
        ' Type 1 is the textbox kind, as the OutputToFile line notes, so Name takes free text.
        sc_Name.InputControlType = 1
        sc_Name.QuoteIfSpace = True
        sc_Name.IsRequired = True
        ' ExclusiveList holds Switch values of other items in this list, each followed by '-':
        ' here all from the All item and rule= from the Rule item.
        sc_Name.ExclusiveList = "all-rule=-"
        sc_Name.ConcatenateTextValueToPrevText = True
        sc_Name.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' In this list SyntaxID is Index + 7, so Name at Index 0 gets 7 and Help at Index 8 gets
        ' 15.
        sc_Name.SyntaxID = 7
        netshIPSecurityStaticShowFilterListData.Item(0) = sc_Name

        'Rule=                   RULE | all-name
        Dim sc_Rule As MyListviewItemStruct
        sc_Rule = New MyListviewItemStruct
        sc_Rule.Index = 1
        sc_Rule.NameText = "Rule"
        sc_Rule.Switch = "rule="
        sc_Rule.InputControlType = 1
        sc_Rule.QuoteIfSpace = True
        sc_Rule.IsRequired = True
        ' all-name=- names the All and Name items, mirroring what Name lists for Rule.
        sc_Rule.ExclusiveList = "all-name=-"
        sc_Rule.ConcatenateTextValueToPrevText = True
        sc_Rule.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Rule.SyntaxID = 8
        netshIPSecurityStaticShowFilterListData.Item(1) = sc_Rule
        
        'All                     all
        Dim sc_All As MyListviewItemStruct
        sc_All = New MyListviewItemStruct
        sc_All.Index = 2
        sc_All.NameText = "All"
        sc_All.Switch = "all"
        ' All uses InputControlType 2 and gets no ComboBoxItems, and its Switch all has no '='.
        sc_All.InputControlType = 2
        sc_All.QuoteIfSpace = True
        sc_All.IsRequired = True
        ' name=-rule=- names the Name and Rule items, so each of the three required items lists
        ' the other two.
        sc_All.ExclusiveList = "name=-rule=-"
        sc_All.ConcatenateTextValueToPrevText = True
        sc_All.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_All.SyntaxID = 9
        netshIPSecurityStaticShowFilterListData.Item(2) = sc_All

        'Level=                  LEVEL
        Dim sc_Level As MyListviewItemStruct
        sc_Level = New MyListviewItemStruct
        sc_Level.Index = 3
        sc_Level.NameText = "Level"
        sc_Level.Switch = "level="
        ' Every item of type 4 in this list gets ComboBoxItems, either built in place or taken
        ' from yesNoCombo_.
        sc_Level.InputControlType = 4
        sc_Level.QuoteIfSpace = True
        sc_Level.ConcatenateTextValueToPrevText = True
        sc_Level.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' ReDim Item(1) gives two slots, 0 and 1, to match Count 2 on the next line.
        ReDim sc_Level.ComboBoxItems.Item(1)
        sc_Level.ComboBoxItems.Count = 2
        sc_Level.ComboBoxItems.Item(0).NameText = "Verbose"
        sc_Level.ComboBoxItems.Item(0).Switch = "verbose"
        sc_Level.ComboBoxItems.Item(1).NameText = "Normal"
        sc_Level.ComboBoxItems.Item(1).Switch = "normal"
        sc_Level.SyntaxID = 10
        netshIPSecurityStaticShowFilterListData.Item(3) = sc_Level

        'Format=                 FORMAT
        Dim sc_Format As MyListviewItemStruct
        sc_Format = New MyListviewItemStruct
        sc_Format.Index = 4
        sc_Format.NameText = "Format"
        sc_Format.Switch = "format="
        sc_Format.InputControlType = 4
        sc_Format.QuoteIfSpace = True
        ' Format fills its combo before it sets ConcatenateTextValueToPrevText and the colour, the
        ' reverse of Level. Each assignment writes a different field, so the order does not
        ' matter.
        ReDim sc_Format.ComboBoxItems.Item(1)
        sc_Format.ComboBoxItems.Count = 2
        sc_Format.ComboBoxItems.Item(0).NameText = "List"
        sc_Format.ComboBoxItems.Item(0).Switch = "list"
        sc_Format.ComboBoxItems.Item(1).NameText = "Table"
        sc_Format.ComboBoxItems.Item(1).Switch = "table"
        sc_Format.ConcatenateTextValueToPrevText = True
        sc_Format.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Format.SyntaxID = 11
        netshIPSecurityStaticShowFilterListData.Item(4) = sc_Format

        'Resolvedns=             ( yes | no )
        Dim sc_ResolveDNS As MyListviewItemStruct
        sc_ResolveDNS = New MyListviewItemStruct
        sc_ResolveDNS.Index = 5
        sc_ResolveDNS.NameText = "ResolveDNS"
        sc_ResolveDNS.Switch = "resolvedns="
        sc_ResolveDNS.InputControlType = 4
        sc_ResolveDNS.QuoteIfSpace = True
        ' The yes and no choices come from yesNoCombo_ and are not built in this list.
        sc_ResolveDNS.ComboBoxItems = yesNoCombo_
        sc_ResolveDNS.ConcatenateTextValueToPrevText = True
        sc_ResolveDNS.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_ResolveDNS.SyntaxID = 12
        netshIPSecurityStaticShowFilterListData.Item(5) = sc_ResolveDNS
 
        'Wide=                   ( yes | no )
        Dim sc_Wide As MyListviewItemStruct
        sc_Wide = New MyListviewItemStruct
        sc_Wide.Index = 6
        sc_Wide.NameText = "Wide"
        sc_Wide.Switch = "wide="
        sc_Wide.InputControlType = 4
        sc_Wide.QuoteIfSpace = True
        ' Wide shares yesNoCombo_ with ResolveDNS instead of building its own yes and no entries.
        sc_Wide.ComboBoxItems = yesNoCombo_
        sc_Wide.ConcatenateTextValueToPrevText = True
        sc_Wide.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Wide.SyntaxID = 13
        netshIPSecurityStaticShowFilterListData.Item(6) = sc_Wide
        
        'OutputToFile
        Dim sc_OutputToFile As MyListviewItemStruct
        sc_OutputToFile = New MyListviewItemStruct
        sc_OutputToFile.Index = 7
        sc_OutputToFile.NameText = "OutputToFile"
        ' Switch is the shell output redirect '>' followed by one space. This is the only item in
        ' the list given a BrowseDialogType, which is SaveFileDialog.
        sc_OutputToFile.Switch = "> "
        sc_OutputToFile.InputControlType = 1 'a textbox
        sc_OutputToFile.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        sc_OutputToFile.QuoteIfSpace = True
        sc_OutputToFile.ConcatenateTextValueToPrevText = True
        sc_OutputToFile.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_OutputToFile.SyntaxID = 14
        netshIPSecurityStaticShowFilterListData.Item(7) = sc_OutputToFile


        'HELP=                   /?
        Dim sc_Help As MyListviewItemStruct
        sc_Help = New MyListviewItemStruct
        sc_Help.Index = 8
        sc_Help.NameText = "Help"
        ' Help is the only item here that sets IsHelpItem and ExecuteOnDBLClick. It uses
        ' globalHelpItemBackgroundColor_ instead of the group colour and sets no InputControlType,
        ' QuoteIfSpace or ConcatenateTextValueToPrevText, so those fields keep whatever New
        ' MyListviewItemStruct gave them.
        sc_Help.Switch = "/?"
        sc_Help.ExecuteOnDBLClick = True
        sc_Help.PermanentBgColor = globalHelpItemBackgroundColor_
        sc_Help.IsHelpItem = True
        sc_Help.SyntaxID = 15
        netshIPSecurityStaticShowFilterListData.Item(8) = sc_Help

        ' All nine slots are assigned before the return; a slot left unassigned would hold the
        ' array's default element.
        Return netshIPSecurityStaticShowFilterListData
    End Function
End Module
