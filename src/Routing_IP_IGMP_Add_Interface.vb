' Builds the leaf list of options for adding an IGMP interface, which is reached through the
' 'interface' entry of the add branch list. The function allocates twelve entries and constructs
' each one before setting its fields. Their Index values 0 to 11 match their array positions, and
' their SyntaxIDs run from 7 to 18, rising by one per entry. Only the interface name is marked
' required. Two option entries draw their choices from shared combo lists in structures, the
' protocol-type entry builds its own four choices, and a help entry closes the list. The
' set-interface leaf list builds the same twelve entries and differs only in ParentName.
Option Compare Text
Option Explicit Off

Imports System

Module Routing_IP_IGMP_Add_Interface

#Region "Functions"

#End Region

#Region "Globals"

#End Region


#Region "Properties"

    Public Function InitializeNetshRoutingIPIGMPAddInterfaceData() As Form1.MyListviewItemsStruct

        Dim result As New Form1.MyListviewItemsStruct

        ' Count 12 with ReDim upper bound 11 gives indices 0 to 11, and both numbers must move
        ' together if an entry is added or removed. The help entry currently sits at the last
        ' index, 11.
        result.Count = 12
        ReDim result.Item(11)

        result.ExtractDataOfSelectedItemOnly = False

        ' This list has IsEndOfBranch set to True and ExtractDataOfSelectedItemOnly set to False.
        ' That is the reverse of the add branch list, whose entry holds this list as a sub-list.
        result.IsEndOfBranch = True
        result.CurrentlySelectedItem = -1
        result.ParentName = "Netsh routing IGMP Add Interface"

        'name
        result.Item(0) = New Form1.MyListviewItemStruct
        result.Item(0).Index = 0
        result.Item(0).NameText = "InterfaceName"
        result.Item(0).Switch = "name="

        result.Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(0).QuoteIfSpace = True
        ' The interface name is the only entry in this list with IsRequired set.
        result.Item(0).IsRequired = True
        result.Item(0).ConcatenateTextValueToPrevText = True
        result.Item(0).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(0).SyntaxID = 7


        'igmpprototype (combo)
        result.Item(1) = New Form1.MyListviewItemStruct
        result.Item(1).Index = 1
        result.Item(1).NameText = "IGMPPrototype"
        ' Like every option switch in this list, this one ends in '=', while the combo choices
        ' below carry bare values such as 'igmpproxy'.
        result.Item(1).Switch = "igmpprototype="

        result.Item(1).InputControlType = Form1.InputControlTypeEnum.ComboBox
        result.Item(1).QuoteIfSpace = True

        ' The protocol type has four choices: Count 4 with ReDim upper bound 3 gives slots 0 to 3.
        ' Each slot pairs a capitalized NameText with a lowercase Switch; for example, slot 3
        ' shows 'IGMPProxy' and carries 'igmpproxy'.
        result.Item(1).ComboBoxItems.Count = 4
        ReDim result.Item(1).ComboBoxItems.Item(3)

        result.Item(1).ComboBoxItems.Item(0).NameText = "IGMPrtrV1"
        result.Item(1).ComboBoxItems.Item(0).Switch = "igmprtrv1"

        result.Item(1).ComboBoxItems.Item(1).NameText = "IGMPrtrV2"
        result.Item(1).ComboBoxItems.Item(1).Switch = "igmprtrv2"

        result.Item(1).ComboBoxItems.Item(2).NameText = "IGMPrtrV3"
        result.Item(1).ComboBoxItems.Item(2).Switch = "igmprtrv3"

        result.Item(1).ComboBoxItems.Item(3).NameText = "IGMPProxy"
        result.Item(1).ComboBoxItems.Item(3).Switch = "igmpproxy"

        result.Item(1).ConcatenateTextValueToPrevText = True
        result.Item(1).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(1).SyntaxID = 8

        'ifenabled
        result.Item(2) = New Form1.MyListviewItemStruct
        result.Item(2).Index = 2
        result.Item(2).NameText = "IFEnabled"
        result.Item(2).Switch = "ifenabled="

        result.Item(2).InputControlType = Form1.InputControlTypeEnum.ComboBox
        result.Item(2).QuoteIfSpace = True
        ' The choices are taken from structures.enableDisableCombo_ rather than listed here, as
        ' the set-interface list also does for the same entry.
        result.Item(2).ComboBoxItems = structures.enableDisableCombo_

        result.Item(2).ConcatenateTextValueToPrevText = True
        result.Item(2).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(2).SyntaxID = 9

        'robustvar
        result.Item(3) = New Form1.MyListviewItemStruct
        result.Item(3).Index = 3
        result.Item(3).NameText = "RobustVariable"
        result.Item(3).Switch = "robustvar="

        ' Entries 3 to 9 are plain text boxes with the same three flags. They differ only in name,
        ' switch and SyntaxID, which runs from 10 to 16.
        result.Item(3).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(3).QuoteIfSpace = True
        result.Item(3).ConcatenateTextValueToPrevText = True
        result.Item(3).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(3).SyntaxID = 10


        'genqueryinterval
        result.Item(4) = New Form1.MyListviewItemStruct
        result.Item(4).Index = 4
        result.Item(4).NameText = "GenQueryInterval"
        result.Item(4).Switch = "genqueryinterval="

        result.Item(4).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(4).QuoteIfSpace = True
        result.Item(4).ConcatenateTextValueToPrevText = True
        result.Item(4).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(4).SyntaxID = 11


        'genqueryresptime
        result.Item(5) = New Form1.MyListviewItemStruct
        result.Item(5).Index = 5
        result.Item(5).NameText = "GenQueryRespTime"
        result.Item(5).Switch = "genqueryresptime="

        result.Item(5).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(5).QuoteIfSpace = True
        result.Item(5).ConcatenateTextValueToPrevText = True
        result.Item(5).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(5).SyntaxID = 12


        'startupquerycount
        result.Item(6) = New Form1.MyListviewItemStruct
        result.Item(6).Index = 6
        result.Item(6).NameText = "StartUpQueryCount"
        result.Item(6).Switch = "startupquerycount="

        result.Item(6).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(6).QuoteIfSpace = True
        result.Item(6).ConcatenateTextValueToPrevText = True
        result.Item(6).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(6).SyntaxID = 13


        'startupqueryinterval
        result.Item(7) = New Form1.MyListviewItemStruct
        result.Item(7).Index = 7
        result.Item(7).NameText = "StartUpQueryInterval"
        result.Item(7).Switch = "startupqueryinterval="

        result.Item(7).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(7).QuoteIfSpace = True
        result.Item(7).ConcatenateTextValueToPrevText = True
        result.Item(7).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(7).SyntaxID = 14


        'lastmemquerycount
        result.Item(8) = New Form1.MyListviewItemStruct
        result.Item(8).Index = 8
        result.Item(8).NameText = "LastMemQueryCount"
        result.Item(8).Switch = "lastmemquerycount="

        result.Item(8).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(8).QuoteIfSpace = True
        result.Item(8).ConcatenateTextValueToPrevText = True
        result.Item(8).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(8).SyntaxID = 15


        'lastmemqueryinterval
        result.Item(9) = New Form1.MyListviewItemStruct
        result.Item(9).Index = 9
        result.Item(9).NameText = "LastMemQueryInterval"
        result.Item(9).Switch = "lastmemqueryinterval="

        result.Item(9).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(9).QuoteIfSpace = True
        result.Item(9).ConcatenateTextValueToPrevText = True
        result.Item(9).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(9).SyntaxID = 16


        'accnonrtralertpkts (combo)
        result.Item(10) = New Form1.MyListviewItemStruct
        result.Item(10).Index = 10
        result.Item(10).NameText = "AccNonRtrAlertPkts"
        result.Item(10).Switch = "accnonrtralertpkts="

        result.Item(10).InputControlType = Form1.InputControlTypeEnum.ComboBox
        ' The choices come from structures.yesNoCombo_. This is the one option entry with no
        ' QuoteIfSpace.
        result.Item(10).ComboBoxItems = structures.yesNoCombo_
        result.Item(10).ConcatenateTextValueToPrevText = True
        result.Item(10).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(10).SyntaxID = 17


        ' help item
        result.Item(11) = New Form1.MyListviewItemStruct
        ' The help entry, with switch '/?', is the only one here with ExecuteOnDBLClick and
        ' IsHelpItem set. It uses the help background color instead of the group color.
        result.Item(11).Index = 11
        result.Item(11).NameText = "Help"
        result.Item(11).Switch = "/?"
        result.Item(11).ExecuteOnDBLClick = True
        result.Item(11).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        result.Item(11).IsHelpItem = True
        result.Item(11).SyntaxID = 18

        ' The add branch list stores this result as the sub-list of its 'interface' entry.
        Return result
    End Function


#End Region

#Region "Events"

#End Region

End Module
