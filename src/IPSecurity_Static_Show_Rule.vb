' Builds the eleven-item parameter list for netsh ipsec static show rule, which
' IPSecurity_Static_Show attaches to its Rule entry. Four items, Name, ID, All and Default, are
' IsRequired, and each one's ExclusiveList holds the Switch values of the other three. Policy is
' also IsRequired but lists nothing to exclude. Type, Level and Format carry two-choice combos
' built in place, Wide reuses yesNoCombo_, and OutputToFile and Help end the list. Each item sits
' in the slot equal to its Index, with SyntaxID equal to Index + 7, from 7 for Name to 17 for
' Help.
Option Compare Text
Option Strict On
Option Explicit On

Imports CommandXpress.Form1

Module IPSecurity_Static_Show_Rule
    Public Function InitializeNetshIPSecurityStaticShowRuleData() As MyListviewItemsStruct
        Dim netshIPSecurityStaticShowRuleData As MyListviewItemsStruct
        netshIPSecurityStaticShowRuleData = New MyListviewItemsStruct

        ' Count 11 matches ReDim Item(10), slots 0 through 10. This is the largest list in this
        ' document.
        netshIPSecurityStaticShowRuleData.Count = 11
        ReDim netshIPSecurityStaticShowRuleData.Item(10)
        netshIPSecurityStaticShowRuleData.ExtractDataOfSelectedItemOnly = False
        netshIPSecurityStaticShowRuleData.IsEndOfBranch = True
        netshIPSecurityStaticShowRuleData.CurrentlySelectedItem = -1
        netshIPSecurityStaticShowRuleData.ParentName = "Netsh IPSecurity Static Show Rule"

        'Name=                   NAME | all-id=-default-
        Dim sc_Name As MyListviewItemStruct
        sc_Name = New MyListviewItemStruct
        sc_Name.Index = 0
        sc_Name.NameText = "Name"
        sc_Name.Switch = "name="
        ' Name and ID are the two textbox items of the exclusive group; All and Default below use
        ' type 2 instead.
        sc_Name.InputControlType = 1
        sc_Name.QuoteIfSpace = True
        sc_Name.IsRequired = True
        ' all-id=-default- lists the Switch values all, id= and default of the items at Index 2, 1
        ' and 3, each followed by '-'.
        sc_Name.ExclusiveList = "all-id=-default-"
        sc_Name.ConcatenateTextValueToPrevText = True
        sc_Name.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Name.SyntaxID = 7
        netshIPSecurityStaticShowRuleData.Item(0) = sc_Name

        'ID=                   ID | all-name=-default-
        Dim sc_ID As MyListviewItemStruct
        sc_ID = New MyListviewItemStruct
        sc_ID.Index = 1
        sc_ID.NameText = "ID"
        sc_ID.Switch = "id="
        sc_ID.InputControlType = 1
        sc_ID.QuoteIfSpace = True
        sc_ID.IsRequired = True
        ' This entry lists all, name= and default, so ID names the other three members of the
        ' group, just as Name does.
        sc_ID.ExclusiveList = "all-name=-default-"
        sc_ID.ConcatenateTextValueToPrevText = True
        sc_ID.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_ID.SyntaxID = 8
        netshIPSecurityStaticShowRuleData.Item(1) = sc_ID

        'All                     all
        Dim sc_All As MyListviewItemStruct
        sc_All = New MyListviewItemStruct
        sc_All.Index = 2
        sc_All.NameText = "All"
        sc_All.Switch = "all"
        sc_All.InputControlType = 2
        sc_All.QuoteIfSpace = True
        sc_All.IsRequired = True
        ' name=-id=-default- completes the pattern: each of the four items names exactly the other
        ' three.
        sc_All.ExclusiveList = "name=-id=-default-"
        sc_All.ConcatenateTextValueToPrevText = True
        sc_All.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_All.SyntaxID = 9
        netshIPSecurityStaticShowRuleData.Item(2) = sc_All

        'Default
        Dim sc_Default As MyListviewItemStruct
        sc_Default = New MyListviewItemStruct
        sc_Default.Index = 3
        sc_Default.NameText = "Default"
        sc_Default.Switch = "default"
        ' Default, like All, uses InputControlType 2, has a Switch with no '=' and gets no
        ' ComboBoxItems.
        sc_Default.InputControlType = 2
        sc_Default.QuoteIfSpace = True
        sc_Default.IsRequired = True
        ' name=-id=-all- closes the four-way group from Default's side.
        sc_Default.ExclusiveList = "name=-id=-all-"
        sc_Default.ConcatenateTextValueToPrevText = True
        sc_Default.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Default.SyntaxID = 10
        netshIPSecurityStaticShowRuleData.Item(3) = sc_Default

        'Policy=                 POLICY
        Dim sc_Policy As MyListviewItemStruct
        sc_Policy = New MyListviewItemStruct
        sc_Policy.Index = 4
        sc_Policy.NameText = "Policy"
        sc_Policy.Switch = "policy="
        sc_Policy.InputControlType = 1
        sc_Policy.QuoteIfSpace = True
        ' Policy is IsRequired but sets no ExclusiveList, so it is not part of the four-way group.
        sc_Policy.IsRequired = True
        sc_Policy.ConcatenateTextValueToPrevText = True
        sc_Policy.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Policy.SyntaxID = 11
        netshIPSecurityStaticShowRuleData.Item(4) = sc_Policy

        'Type=                   ( transport | tunnel )
        Dim sc_Type As MyListviewItemStruct
        sc_Type = New MyListviewItemStruct
        sc_Type.Index = 5
        sc_Type.NameText = "Type"
        sc_Type.Switch = "type="
        ' Type is the one combo item that appears only in this list, and its choices are built
        ' here rather than taken from yesNoCombo_.
        sc_Type.InputControlType = 4
        sc_Type.QuoteIfSpace = True
        sc_Type.ConcatenateTextValueToPrevText = True
        sc_Type.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' ReDim Item(1) makes slots 0 and 1 for Transport and Tunnel, matching Count 2.
        ReDim sc_Type.ComboBoxItems.Item(1)
        sc_Type.ComboBoxItems.Count = 2
        sc_Type.ComboBoxItems.Item(0).NameText = "Transport"
        sc_Type.ComboBoxItems.Item(0).Switch = "transport"
        sc_Type.ComboBoxItems.Item(1).NameText = "Tunnel"
        sc_Type.ComboBoxItems.Item(1).Switch = "tunnel"
        sc_Type.SyntaxID = 12
        netshIPSecurityStaticShowRuleData.Item(5) = sc_Type

        'Level=                  LEVEL
        Dim sc_Level As MyListviewItemStruct
        sc_Level = New MyListviewItemStruct
        sc_Level.Index = 6
        sc_Level.NameText = "Level"
        sc_Level.Switch = "level="
        sc_Level.InputControlType = 4
        sc_Level.QuoteIfSpace = True
        sc_Level.ConcatenateTextValueToPrevText = True
        sc_Level.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' Level's combo is built the same way as in the filterlist and policy lists: two slots,
        ' Verbose then Normal.
        ReDim sc_Level.ComboBoxItems.Item(1)
        sc_Level.ComboBoxItems.Count = 2
        sc_Level.ComboBoxItems.Item(0).NameText = "Verbose"
        sc_Level.ComboBoxItems.Item(0).Switch = "verbose"
        sc_Level.ComboBoxItems.Item(1).NameText = "Normal"
        sc_Level.ComboBoxItems.Item(1).Switch = "normal"
        sc_Level.SyntaxID = 13
        netshIPSecurityStaticShowRuleData.Item(6) = sc_Level

        'Format=                 FORMAT
        Dim sc_Format As MyListviewItemStruct
        sc_Format = New MyListviewItemStruct
        sc_Format.Index = 7
        sc_Format.NameText = "Format"
        sc_Format.Switch = "format="
        sc_Format.InputControlType = 4
        sc_Format.QuoteIfSpace = True
        ' Format again puts List at slot 0 and Table at slot 1, with Count 2 matching the two
        ' slots.
        ReDim sc_Format.ComboBoxItems.Item(1)
        sc_Format.ComboBoxItems.Count = 2
        sc_Format.ComboBoxItems.Item(0).NameText = "List"
        sc_Format.ComboBoxItems.Item(0).Switch = "list"
        sc_Format.ComboBoxItems.Item(1).NameText = "Table"
        sc_Format.ComboBoxItems.Item(1).Switch = "table"
        sc_Format.ConcatenateTextValueToPrevText = True
        sc_Format.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Format.SyntaxID = 14
        netshIPSecurityStaticShowRuleData.Item(7) = sc_Format

        'Wide=                   ( yes | no )
        Dim sc_Wide As MyListviewItemStruct
        sc_Wide = New MyListviewItemStruct
        sc_Wide.Index = 8
        sc_Wide.NameText = "Wide"
        sc_Wide.Switch = "wide="
        sc_Wide.InputControlType = 4
        sc_Wide.QuoteIfSpace = True
        ' Wide is the only item in this list that takes yesNoCombo_; there is no ResolveDNS item
        ' here.
        sc_Wide.ComboBoxItems = yesNoCombo_
        sc_Wide.ConcatenateTextValueToPrevText = True
        sc_Wide.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Wide.SyntaxID = 15
        netshIPSecurityStaticShowRuleData.Item(8) = sc_Wide

        'OutputToFile
        Dim sc_OutputToFile As MyListviewItemStruct
        sc_OutputToFile = New MyListviewItemStruct
        sc_OutputToFile.Index = 9
        sc_OutputToFile.NameText = "OutputToFile"
        ' Switch is the '>' redirect with one trailing space, set with the save-file browse type
        ' as in the other Show lists.
        sc_OutputToFile.Switch = "> "
        sc_OutputToFile.InputControlType = 1 'a textbox
        sc_OutputToFile.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        sc_OutputToFile.QuoteIfSpace = True
        sc_OutputToFile.ConcatenateTextValueToPrevText = True
        sc_OutputToFile.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_OutputToFile.SyntaxID = 16
        netshIPSecurityStaticShowRuleData.Item(9) = sc_OutputToFile

        'HELP=                   /?
        Dim sc_Help As MyListviewItemStruct
        sc_Help = New MyListviewItemStruct
        sc_Help.Index = 10
        sc_Help.NameText = "Help"
        ' Help, at Index 10 with SyntaxID 17, is the final item and the only one with IsHelpItem
        ' and ExecuteOnDBLClick set.
        sc_Help.Switch = "/?"
        sc_Help.ExecuteOnDBLClick = True
        sc_Help.PermanentBgColor = globalHelpItemBackgroundColor_
        sc_Help.IsHelpItem = True
        sc_Help.SyntaxID = 17
        netshIPSecurityStaticShowRuleData.Item(10) = sc_Help

        ' Slots 0 through 10 are all assigned, so every Item entry up to Count - 1 is filled.
        Return netshIPSecurityStaticShowRuleData
    End Function
End Module
