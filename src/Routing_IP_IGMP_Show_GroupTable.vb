' Builds the leaf list for showing the IGMP group table. It holds a required index text box, a
' refresh-rate text box with switch 'rr=' that is not marked required, and a closing help entry.
Option Compare Text
Option Explicit Off

Imports System

Module Routing_IP_IGMP_Show_GroupTable

#Region "Functions"


#End Region

#Region "Globals"

#End Region


#Region "Properties"

    Public Function InitializeNetshRoutingIPIGMPShowGroupTableData() As Form1.MyListviewItemsStruct

        Dim result As New Form1.MyListviewItemsStruct

        ' Count 3 with ReDim upper bound 2 gives indices 0 to 2. The SyntaxIDs run 7, 8 and 9 in
        ' the same order.
        result.Count = 3
        ReDim result.Item(2)

        result.ExtractDataOfSelectedItemOnly = False

        result.IsEndOfBranch = True
        result.CurrentlySelectedItem = -1
        result.ParentName = "Netsh routing IP IGMP Show GroupTable"

        'index
        result.Item(0) = New Form1.MyListviewItemStruct
        result.Item(0).Index = 0
        result.Item(0).NameText = "Index"
        result.Item(0).Switch = "index="

        result.Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(0).QuoteIfSpace = True
        ' Index is the only required entry in this list; the refresh rate is not required.
        result.Item(0).IsRequired = True
        result.Item(0).ConcatenateTextValueToPrevText = True
        result.Item(0).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(0).SyntaxID = 7


        'rr
        result.Item(1) = New Form1.MyListviewItemStruct
        result.Item(1).Index = 1
        result.Item(1).NameText = "RefreshRate"
        ' NameText spells out the label 'RefreshRate', while the switch uses the short form 'rr='.
        result.Item(1).Switch = "rr="

        result.Item(1).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(1).QuoteIfSpace = True
        result.Item(1).ConcatenateTextValueToPrevText = True
        result.Item(1).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(1).SyntaxID = 8

        ' help item
        result.Item(2) = New Form1.MyListviewItemStruct
        ' Help comes last, at index 2, and takes the help background color rather than the group
        ' color.
        result.Item(2).Index = 2
        result.Item(2).NameText = "Help"
        result.Item(2).Switch = "/?"
        result.Item(2).ExecuteOnDBLClick = True
        result.Item(2).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        result.Item(2).IsHelpItem = True
        result.Item(2).SyntaxID = 9

        Return result
    End Function


#End Region

#Region "Events"

#End Region

End Module
