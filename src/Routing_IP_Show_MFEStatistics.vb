' Describes the eight entries of the MFE statistics list, which entry 6 of the routing IP show
' list uses as its child list. Slots 0 to 4 repeat the MFE list's group address, group mask,
' source address, source mask and Type entries, with the same switches and SyntaxID values 6 to
' 10. ShowAllStatistics and RefreshRate follow, and help comes last with SyntaxID 13. The list is
' marked as the end of its branch.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_Show_MFEStatistics
    Public Function InitializeNetshRoutingIPShowMFEStatisticsData() As Form1.MyListviewItemsStruct
        Dim NetshRoutingIPShowMFEStatisticsData As New Form1.MyListviewItemsStruct
        With NetshRoutingIPShowMFEStatisticsData
            .Count = 8
            ' Eight slots, 0 to 7, so Count and the ReDim bound must change together when an entry
            ' is added.
            ReDim .Item(7)
            .ExtractDataOfSelectedItemOnly = False 'Structure dependent setting
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            With .Item(0)
                .Index = 0
                .NameText = "GroupAddress"
                .Switch = "grpaddr="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = 1
                .QuoteIfSpace = True
                ' Only the four address and mask fields are marked IsRequired; the other entries
                ' leave it at its default.
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            With .Item(1)
                .Index = 1
                .NameText = "GroupMask"
                .Switch = "grpmask="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            With .Item(2)
                .Index = 2
                .NameText = "SourceAddress"
                .Switch = "srcaddr="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            With .Item(3)
                .Index = 3
                .NameText = "SourceMask"
                .Switch = "srcmask="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            With .Item(4)
                .Index = 4
                .NameText = "Type"
                .Switch = "type="
                .InputControlType = 4
                ' The three options match the MFE list's Type choices exactly, in both display
                ' name and keyword.
                With .ComboBoxItems
                    .Count = 3
                    ReDim .Item(2)
                    .Item(0).NameText = "Active"
                    .Item(0).Switch = "active"
                    .Item(1).NameText = "Negative"
                    .Item(1).Switch = "negative"
                    .Item(2).NameText = "Both"
                    .Item(2).Switch = "both"
                End With
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With
            With .Item(5)
                .Index = 5
                .NameText = "ShowAllStatistics"
                ' ShowAllStatistics differs from every other field here. Its Switch already holds
                ' the full text stats=all, it uses InputControlType 2, and it sets neither
                ' ConcatenateTextValueToPrevText nor QuoteIfSpace.
                .Switch = "stats=all"
                .InputControlType = 2
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With
            With .Item(6)
                .Index = 6
                .NameText = "RefreshRate"
                ' RefreshRate sits in slot 6 here, one later than in the MFE list, so its SyntaxID
                ' is 12 rather than 11 and the help entry's SyntaxID shifts to 13.
                .Switch = "rr="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With
            With .Item(7)
                .Index = 7
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 13
            End With
        End With
        Return NetshRoutingIPShowMFEStatisticsData
    End Function
End Module
