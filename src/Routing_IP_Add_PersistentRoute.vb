' Builds the leaf field list for adding a persistent route. It holds required destination, mask
' and interface name text boxes, then an optional next hop, a protocol combo, preference and
' metric text boxes, a view combo and a help entry. Fields 1 to 7 each use their own local
' structure, while the first local is reset after field 0 and reused for the help entry. Required
' fields carry the group 1 background and the rest group 2. SyntaxIDs run from 6 to 14 in slot
' order, and ExtractDataOfSelectedItemOnly is off for this end-of-branch list.
Option Compare Text
Option Strict Off
Option Explicit On

Module Routing_IP_Add_PersistentRoute

    Public Function InitializeNetshRoutingIPAddPersistentRouteData() As Form1.MyListviewItemsStruct
        InitializeNetshRoutingIPAddPersistentRouteData = Nothing

        InitializeNetshRoutingIPAddPersistentRouteData.Count = 9
        ' Upper bound 8 gives nine slots, 0 to 8, matching Count = 9.
        ReDim InitializeNetshRoutingIPAddPersistentRouteData.Item(8)
        InitializeNetshRoutingIPAddPersistentRouteData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPAddPersistentRouteData.IsEndOfBranch = True
        InitializeNetshRoutingIPAddPersistentRouteData.CurrentlySelectedItem = -1

        'ListView Item #0
        Dim item As Form1.MyListviewItemStruct

        item.NameText = "DestinationAddress"
        item.InputControlType = InputControlTypeEnum.TextBox
        item.Switch = "dest="
        item.Index = 0
        item.SyntaxID = 6
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True

        item.IsRequired = True
        item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        InitializeNetshRoutingIPAddPersistentRouteData.Item(0) = item
        ' This reset leaves the help entry, built later in the same local, free of field 0's
        ' TextBox type, switch and required flag.
        item = Nothing

        'ListView Item #1
        Dim item1 As Form1.MyListviewItemStruct
        item1.NameText = "DestinationMask"
        item1.InputControlType = InputControlTypeEnum.TextBox
        item1.Switch = "mask="
        item1.Index = 1
        item1.SyntaxID = 7
        item1.QuoteIfSpace = True
        item1.ConcatenateTextValueToPrevText = True

        item1.IsRequired = True
        item1.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        InitializeNetshRoutingIPAddPersistentRouteData.Item(1) = item1
        item1 = Nothing

        'ListView Item #2
        Dim item2 As Form1.MyListviewItemStruct
        item2.NameText = "InterfaceName"
        item2.InputControlType = InputControlTypeEnum.TextBox

        ' This list passes the interface with name=, whereas the RTMRoute list uses nameorindex=.
        item2.Switch = "name="
        item2.Index = 2
        item2.SyntaxID = 8
        item2.QuoteIfSpace = True
        item2.ConcatenateTextValueToPrevText = True

        item2.IsRequired = True
        item2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        InitializeNetshRoutingIPAddPersistentRouteData.Item(2) = item2
        item2 = Nothing

        'ListView Item #3
        Dim item3 As Form1.MyListviewItemStruct
        item3.NameText = "NextHop"
        item3.InputControlType = InputControlTypeEnum.TextBox
        item3.Switch = "nhop="
        item3.Index = 3
        item3.SyntaxID = 9
        ' NextHop sets neither QuoteIfSpace nor IsRequired, so both stay False.
        item3.ConcatenateTextValueToPrevText = True

        item3.PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        InitializeNetshRoutingIPAddPersistentRouteData.Item(3) = item3
        item3 = Nothing

        'ListView Item #4
        Dim item4 As Form1.MyListviewItemStruct
        item4.NameText = "Protocol"
        item4.InputControlType = InputControlTypeEnum.ComboBox

        item4.Switch = "proto="
        item4.Index = 4
        item4.SyntaxID = 10
        ' The protocol combo also leaves QuoteIfSpace at False.
        item4.ConcatenateTextValueToPrevText = True

        ' Two protocol choices: upper bound 1 gives slots 0 and 1, matching Count = 2. The switch
        ' words are static and nondod.
        ReDim item4.ComboBoxItems.Item(1)
        item4.ComboBoxItems.Count = 2
        item4.ComboBoxItems.Item(0).NameText = "Static"
        item4.ComboBoxItems.Item(0).Switch = "static"

        item4.ComboBoxItems.Item(1).NameText = "Do not trigger demand-dial connection"
        item4.ComboBoxItems.Item(1).Switch = "nondod"
        item4.PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        InitializeNetshRoutingIPAddPersistentRouteData.Item(4) = item4
        item4 = Nothing

        'ListView Item #5
        Dim item5 As Form1.MyListviewItemStruct

        item5.NameText = "Preference"
        item5.InputControlType = InputControlTypeEnum.TextBox
        item5.Switch = "preference="
        item5.Index = 5

        item5.SyntaxID = 11
        item5.QuoteIfSpace = True
        item5.ConcatenateTextValueToPrevText = True

        item5.PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        InitializeNetshRoutingIPAddPersistentRouteData.Item(5) = item5
        item5 = Nothing
        'ListView Item #6
        Dim item6 As Form1.MyListviewItemStruct

        item6.NameText = "Metric"
        item6.InputControlType = InputControlTypeEnum.TextBox

        item6.Switch = "metric="
        item6.Index = 6
        item6.SyntaxID = 12
        item6.QuoteIfSpace = True
        item6.ConcatenateTextValueToPrevText = True

        item6.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        InitializeNetshRoutingIPAddPersistentRouteData.Item(6) = item6
        item6 = Nothing

        'ListView Item #7
        Dim item7 As Form1.MyListviewItemStruct

        item7.NameText = "View"
        item7.InputControlType = InputControlTypeEnum.ComboBox

        item7.Switch = "view="
        item7.Index = 7
        item7.SyntaxID = 13
        item7.QuoteIfSpace = True
        item7.ConcatenateTextValueToPrevText = True

        ' Upper bound 2 gives three view choices, unicast, multicast and both, matching Count = 3.
        ReDim item7.ComboBoxItems.Item(2)
        item7.ComboBoxItems.Count = 3
        item7.ComboBoxItems.Item(0).NameText = "Unicast"
        item7.ComboBoxItems.Item(0).Switch = "unicast"

        item7.ComboBoxItems.Item(1).NameText = "Multicast"
        item7.ComboBoxItems.Item(1).Switch = "multicast"

        item7.ComboBoxItems.Item(2).NameText = "Both"
        item7.ComboBoxItems.Item(2).Switch = "both"
        item7.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        InitializeNetshRoutingIPAddPersistentRouteData.Item(7) = item7
        item7 = Nothing

        'other items
        'HELP Item #8
        item.IsHelpItem = True
        item.NameText = "Help"
        item.Switch = "/?"
        item.ExecuteOnDBLClick = True
        item.Index = 8
        item.PermanentBgColor = globalHelpItemBackgroundColor_
        item.SyntaxID = 14
        InitializeNetshRoutingIPAddPersistentRouteData.Item(8) = item
        item = Nothing

    End Function

End Module
