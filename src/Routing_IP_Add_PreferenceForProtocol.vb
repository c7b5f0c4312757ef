' Builds the leaf field list for setting a routing protocol's preference. It holds a required
' protocol combo box with seven choices, a required preference level text box and a help entry.
' Each entry is built in its own local structure and copied into its slot, with SyntaxIDs 6 to 8.
' The list ends its branch and leaves ExtractDataOfSelectedItemOnly off.
Option Compare Text
Option Strict Off
Option Explicit On

Module Routing_IP_Add_PreferenceForProtocol

    Public Function InitializeNetshRoutingIPAddPreferenceForProtocolData() As Form1.MyListviewItemsStruct
        InitializeNetshRoutingIPAddPreferenceForProtocolData = Nothing

        InitializeNetshRoutingIPAddPreferenceForProtocolData.Count = 3
        ' Upper bound 2 gives three slots, 0 to 2, matching Count = 3.
        ReDim InitializeNetshRoutingIPAddPreferenceForProtocolData.Item(2)
        InitializeNetshRoutingIPAddPreferenceForProtocolData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPAddPreferenceForProtocolData.IsEndOfBranch = True
        InitializeNetshRoutingIPAddPreferenceForProtocolData.CurrentlySelectedItem = -1

        'ListView Item #0
        Dim item As Form1.MyListviewItemStruct

        item.NameText = "Protocol"
        item.InputControlType = InputControlTypeEnum.ComboBox
        item.Switch = "proto="
        item.Index = 0
        item.SyntaxID = 6
        ' The protocol combo leaves QuoteIfSpace False. Its switch words, such as autostatic or
        ' netmgmt, contain no spaces.
        item.ConcatenateTextValueToPrevText = True

        item.IsRequired = True
        ' Upper bound 6 gives seven choices in slots 0 to 6, matching Count = 7. They are listed
        ' alphabetically by label.
        ReDim item.ComboBoxItems.Item(6)
        item.ComboBoxItems.Count = 7

        item.ComboBoxItems.Item(0).NameText = "Auto-Static"
        item.ComboBoxItems.Item(0).Switch = "autostatic"

        item.ComboBoxItems.Item(1).NameText = "Local"
        item.ComboBoxItems.Item(1).Switch = "local"

        item.ComboBoxItems.Item(2).NameText = "Network Management"
        item.ComboBoxItems.Item(2).Switch = "netmgmt"

        item.ComboBoxItems.Item(3).NameText = "Non dial on demand"
        ' The nondod keyword also appears in the persistent route protocol combo, there with a
        ' longer label.
        item.ComboBoxItems.Item(3).Switch = "nondod"

        item.ComboBoxItems.Item(4).NameText = "OSPF"
        item.ComboBoxItems.Item(4).Switch = "ospf"

        item.ComboBoxItems.Item(5).NameText = "RIP"
        item.ComboBoxItems.Item(5).Switch = "rip"

        item.ComboBoxItems.Item(6).NameText = "Static"
        item.ComboBoxItems.Item(6).Switch = "static"
        item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        InitializeNetshRoutingIPAddPreferenceForProtocolData.Item(0) = item
        item = Nothing

        'ListView Item #1
        Dim item1 As Form1.MyListviewItemStruct
        item1.NameText = "PreferenceLevel"
        item1.InputControlType = InputControlTypeEnum.TextBox

        item1.Switch = "preflevel="
        item1.Index = 1
        item1.SyntaxID = 7
        ' Both fields here are required and share the group 1 background.
        item1.QuoteIfSpace = True
        item1.ConcatenateTextValueToPrevText = True

        item1.IsRequired = True
        item1.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        InitializeNetshRoutingIPAddPreferenceForProtocolData.Item(1) = item1
        item1 = Nothing

        'HELP Item #2
        Dim item2 As Form1.MyListviewItemStruct
        item2.NameText = "Help"
        item2.Switch = "/?"
        item2.ExecuteOnDBLClick = True
        item2.Index = 2
        item2.PermanentBgColor = globalHelpItemBackgroundColor_
        ' IsHelpItem is set after the colour here rather than first; these are independent member
        ' assignments, so their order does not change the stored entry.
        item2.IsHelpItem = True
        item2.SyntaxID = 8
        InitializeNetshRoutingIPAddPreferenceForProtocolData.Item(2) = item2
        item2 = Nothing
    End Function

End Module
