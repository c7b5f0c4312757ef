' Builds the leaf list for the global RIP settings: a log level chosen from four options, a
' required minimum trigger time typed as text, a peer mode chosen from three options, and Help.
' Only the trigger-time entry is marked required, so the two choice entries keep IsRequired at its
' default. Each choice entry gets its own ComboBoxItems array, sized to its Count, before the
' options are written.
Option Strict On
Option Explicit On
Option Compare Text


Module Routing_IP_RIP_Set_Global

    Public Function InitializeNetshRoutingIPRIPSetGlobalData() As Form1.MyListviewItemsStruct


        InitializeNetshRoutingIPRIPSetGlobalData.Count = 4
        ' Four slots, 0 to 3, match Count 4; Help in slot 3 takes the last SyntaxID, 10.
        InitializeNetshRoutingIPRIPSetGlobalData.Item = New Form1.MyListviewItemStruct(3) {}
        InitializeNetshRoutingIPRIPSetGlobalData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPRIPSetGlobalData.IsEndOfBranch = True
        InitializeNetshRoutingIPRIPSetGlobalData.CurrentlySelectedItem = -1
        InitializeNetshRoutingIPRIPSetGlobalData.ParentName = "Netsh routing IP RIP Set Global"

        Dim l_index As UInt16
        l_index = 0S
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).NameText = "LogLevel"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).Switch = "loglevel="
        ' Both choice entries here use InputControlType 4, unlike the 5 of the flag list in
        ' Set_Flags.
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).InputControlType = 4

        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).QuoteIfSpace = True
        ' Count 4 pairs with New MyComboBoxItemStruct(3) {}, giving options 0 through 3.
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Count = 4
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(3) {}
        ' The options run in the order None, Error, Warn, Info, and each Switch is the lowercase
        ' form of its label.
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(0).NameText = "None"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(0).Switch = "none"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(1).NameText = "Error"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(1).Switch = "error"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(2).NameText = "Warn"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(2).Switch = "warn"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(3).NameText = "Info"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(3).Switch = "info"

        ' LogLevel sets no IsRequired, so unlike MinTriggerTime it is left at the default.
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).SyntaxID = 7

        l_index = 1S
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).NameText = "MinTriggerTime"
        ' MinTriggerTime is the only text entry (type 1) and the only required one in this list,
        ' with SyntaxID 8.
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).Switch = "mintrig="
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).QuoteIfSpace = True
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).SyntaxID = 8

        l_index = 2S
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).NameText = "PeerMode"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).Switch = "peermode="
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).InputControlType = 4
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).QuoteIfSpace = True
        ' There are three options, so the array bound is 2. Count and the bound must change
        ' together if an option is added.
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Count = 3
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
        ' Include, Exclude and Disable map to the lowercase switches include, exclude and disable.
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(0).NameText = "Include"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(0).Switch = "include"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(1).NameText = "Exclude"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(1).Switch = "exclude"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(2).NameText = "Disable"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ComboBoxItems.Item(2).Switch = "disable"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ConcatenateTextValueToPrevText = True
        ' PeerMode alone uses the group 5 background colour, which sets it apart from the group 1
        ' colour of the other two parameters.
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
        ' SyntaxIDs rise 7, 8, 9 across the three parameters.
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).SyntaxID = 9

        l_index = 3S
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).NameText = "Help"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).Switch = "/?"
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).ExecuteOnDBLClick = True
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).IsHelpItem = True
        ' Help is numbered 10 here because three parameters come before it.
        InitializeNetshRoutingIPRIPSetGlobalData.Item(l_index).SyntaxID = 10

    End Function

End Module
