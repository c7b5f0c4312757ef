' Builds the leaf field list behind the RTMRoute choice. It holds required destination, mask and
' interface name-or-index text boxes, then optional next hop, preference and metric text boxes and
' a view combo box, with a help entry last. A single local structure is filled, stored into its
' slot, and reset with Nothing before the next field, so settings from one field do not carry
' over. Required fields use the group 1 background and optional ones group 2. SyntaxIDs run from 6
' to 13 in slot order.
Option Compare Text
Option Strict Off
Option Explicit On

Module Routing_IP_Add_NonPersitentRoute

    Public Function InitializeNetshRoutingIPAddNonPersitentRouteData() As Form1.MyListviewItemsStruct
        InitializeNetshRoutingIPAddNonPersitentRouteData = Nothing

        InitializeNetshRoutingIPAddNonPersitentRouteData.Count = 8
        ' Upper bound 7 gives the eight slots 0 to 7 counted on the line above.
        ReDim InitializeNetshRoutingIPAddNonPersitentRouteData.Item(7)
        InitializeNetshRoutingIPAddNonPersitentRouteData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPAddNonPersitentRouteData.IsEndOfBranch = True
        ' -1 is outside 0..7, so no field starts selected.
        InitializeNetshRoutingIPAddNonPersitentRouteData.CurrentlySelectedItem = -1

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

        InitializeNetshRoutingIPAddNonPersitentRouteData.Item(0) = item
        ' Setting the structure to Nothing returns every member, including IsRequired and
        ' QuoteIfSpace, to its default before the next field is built.
        item = Nothing

        'ListView Item #1
        item.NameText = "DestinationMask"
        item.InputControlType = InputControlTypeEnum.TextBox
        item.Switch = "mask="
        item.Index = 1
        item.SyntaxID = 7
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True

        item.IsRequired = True
        item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        InitializeNetshRoutingIPAddNonPersitentRouteData.Item(1) = item
        item = Nothing


        'ListView Item #2
        item.NameText = "InterfaceName/Index"
        item.InputControlType = InputControlTypeEnum.TextBox

        ' This interface field takes a name or an index and, like the destination and mask, is
        ' required.
        item.Switch = "nameorindex="
        item.IsRequired = True
        item.Index = 2
        item.SyntaxID = 8
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True

        item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPAddNonPersitentRouteData.Item(2) = item
        item = Nothing

        'ListView Item #3
        item.NameText = "NextHop"
        item.InputControlType = InputControlTypeEnum.TextBox
        item.Switch = "nhop="
        item.Index = 3
        item.SyntaxID = 9
        ' Unlike its neighbours, NextHop leaves QuoteIfSpace at False and IsRequired unset.
        item.ConcatenateTextValueToPrevText = True

        ' From here on the fields use the group 2 background and are not marked required.
        item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        InitializeNetshRoutingIPAddNonPersitentRouteData.Item(3) = item
        item = Nothing


        'ListView Item #4
        item.NameText = "Preference"
        item.InputControlType = InputControlTypeEnum.TextBox

        item.Switch = "preference="
        item.Index = 4
        item.SyntaxID = 10
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True

        item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        InitializeNetshRoutingIPAddNonPersitentRouteData.Item(4) = item
        item = Nothing


        'ListView Item #5
        item.NameText = "Metric"
        item.InputControlType = InputControlTypeEnum.TextBox

        item.Switch = "metric="
        item.Index = 5
        item.SyntaxID = 11
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True

        item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        InitializeNetshRoutingIPAddNonPersitentRouteData.Item(5) = item
        item = Nothing


        'ListView Item #6
        item.NameText = "View"
        item.InputControlType = InputControlTypeEnum.ComboBox

        item.Switch = "view="
        item.Index = 6
        item.SyntaxID = 12
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True

        ' The combo list gets its own array: upper bound 2 gives three entries, matching Count =
        ' 3. NameText holds each label and Switch holds the keyword unicast, multicast or both.
        ReDim item.ComboBoxItems.Item(2)
        item.ComboBoxItems.Count = 3
        item.ComboBoxItems.Item(0).NameText = "Unicast"
        item.ComboBoxItems.Item(0).Switch = "unicast"

        item.ComboBoxItems.Item(1).NameText = "Multicast"
        item.ComboBoxItems.Item(1).Switch = "multicast"

        item.ComboBoxItems.Item(2).NameText = "Both"
        item.ComboBoxItems.Item(2).Switch = "both"
        item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        InitializeNetshRoutingIPAddNonPersitentRouteData.Item(6) = item
        ' This reset matters before the help entry, since it clears the ComboBox control type and
        ' ComboBoxItems left over from View.
        item = Nothing

        'other items
        'HELP Item #7
        item.IsHelpItem = True
        item.NameText = "Help"
        item.Switch = "/?"
        item.ExecuteOnDBLClick = True
        item.Index = 7
        item.PermanentBgColor = globalHelpItemBackgroundColor_
        ' Help takes the highest SyntaxID, 13, and Index 7, the last slot.
        item.SyntaxID = 13
        InitializeNetshRoutingIPAddNonPersitentRouteData.Item(7) = item
        item = Nothing

    End Function

End Module
