Option Compare Text
Option Explicit On
Option Strict On

''' <summary>
''' Builds a six-entry description of command switches for a list view and returns it as a
''' Form1.MyListviewItemsStruct. Each entry pairs a label in NameText with its switch text. Three
''' entries offer fixed choices through ComboBoxItems, two have no choices, and the last is a help
''' entry marked to run on double-click. The module keeps no state, so every call builds its own
''' structure and arrays for the caller.
''' </summary>
Module Routing_IP_Show_RTMRoutes
    ''' <summary>
    ''' Mirrors the RTMDestinations list item for item. Only the entry that opens it in the show
    ''' menu differs.
    ''' </summary>
    Public Function InitializeNetshRoutingIPShowRTMRoutesData() As Form1.MyListviewItemsStruct
        ' Each call makes new arrays through ReDim, so a caller that edits the result does not
        ' change what later calls return.
        Dim NetshRoutingIPShowRTMRoutesData As New Form1.MyListviewItemsStruct
        With NetshRoutingIPShowRTMRoutesData
            ' Count 6 with ReDim .Item(5). An added item needs both raised, plus a new Index.
            .Count = 6
            ReDim .Item(5)
            .ExtractDataOfSelectedItemOnly = False 'Structure dependent setting
            .IsEndOfBranch = True
            ' -1 lies outside indexes 0 to 5, so nothing begins selected.
            .CurrentlySelectedItem = -1
            ' Each Index equals the entry's slot in .Item, running 0 through 5. Keep them equal
            ' when inserting or reordering entries.
            With .Item(0)
                .Index = 0
                .NameText = "Operator"
                .Switch = "operator="
                ' The value 4 appears on every entry here that fills ComboBoxItems. The value 1
                ' appears on the two entries without choices, and Help sets no InputControlType.
                .InputControlType = 4
                .QuoteIfSpace = True
                With .ComboBoxItems
                    ' Three operator choices: upper bound 2, Count 3. The order of these two lines
                    ' does not matter.
                    ReDim .Item(2)
                    .Count = 3
                    ' NameText and Switch are filled at the same index for each choice, so the
                    ' label at slot 1 belongs with shorterthan.
                    .Item(0).NameText = "Matching specified destination"
                    .Item(0).Switch = "matching"
                    .Item(1).NameText = "Shorter than specified destination"
                    .Item(1).Switch = "shorterthan"
                    .Item(2).NameText = "Longer than specified destination"
                    .Item(2).Switch = "longerthan"
                End With
                ' ConcatenateTextValueToPrevText is True on all five input entries and is left
                ' unset on Help.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                ' SyntaxID runs 6 through 11 in entry order, with one distinct value per entry.
                .SyntaxID = 6
            End With
            With .Item(1)
                .Index = 1
                .NameText = "DestinationAddress"
                .Switch = "dest="
                ' No ComboBoxItems are set here, unlike Operator, so this entry has no fixed list
                ' of choices.
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            With .Item(2)
                .Index = 2
                .NameText = "DestinationMask"
                .Switch = "mask="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            With .Item(3)
                .Index = 3
                .NameText = "View"
                .Switch = "view="
                .InputControlType = 4
                With .ComboBoxItems
                    ' This list has the same three-choice shape as Operator. The upper bound 2 and
                    ' Count 3 must change together if a view is added.
                    ReDim .Item(2)
                    .Count = 3
                    .Item(0).NameText = "Unicast"
                    .Item(0).Switch = "unicast"
                    .Item(1).NameText = "Multicast"
                    .Item(1).Switch = "multicast"
                    .Item(2).NameText = "Both"
                    .Item(2).Switch = "both"
                End With
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                ' View alone takes the group 2 colour. The other inputs use group 1.
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 9
            End With
            With .Item(4)
                .Index = 4
                .NameText = "Protocol"
                .Switch = "proto="
                ' Protocol is the only combo here without QuoteIfSpace. Its switches contain no
                ' spaces.
                .InputControlType = 4
                With .ComboBoxItems
                    ' Seven entries: upper bound 6, Count 7.
                    ReDim .Item(6)
                    .Count = 7
                    .Item(0).NameText = "Auto-Static"
                    .Item(0).Switch = "autostatic"
                    .Item(1).NameText = "Local"
                    .Item(1).Switch = "local"
                    .Item(2).NameText = "Network Management"
                    .Item(2).Switch = "netmgmt"
                    .Item(3).NameText = "Non dial on demand"
                    .Item(3).Switch = "nondod"
                    .Item(4).NameText = "OSPF"
                    .Item(4).Switch = "ospf"
                    .Item(5).NameText = "RIP"
                    .Item(5).Switch = "rip"
                    .Item(6).NameText = "Static"
                    .Item(6).Switch = "static"
                End With
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With
            With .Item(5)
                .Index = 5
                .NameText = "Help"
                ' Help sets no InputControlType, QuoteIfSpace or ComboBoxItems. It is the only
                ' entry with ExecuteOnDBLClick and IsHelpItem set True.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' Help keeps SyntaxID 11, the same as in RTMDestinations.
                .SyntaxID = 11
            End With
        End With
        ' The structure is returned with CurrentlySelectedItem at -1 and all six entries filled.
        Return NetshRoutingIPShowRTMRoutesData
    End Function
End Module
