' Builds the option lists for the dump command. Two modules each expose one function that returns
' a new two-entry list: a text entry whose switch is the shell redirect operator '>', paired with
' a save-file browse dialog so the value is a file path, and a help entry with switch '/?'. The
' two functions set the same fields in the same order, and neither assigns ParentName. Nothing is
' shared between calls, because each call allocates its own list.
Option Compare Text
Option Explicit Off

Imports System

Module Routing_IP_Dump

#Region "Functions"


#End Region

#Region "Globals"
#End Region


#Region "Properties"

    Public Function InitializeNetshRoutingIPDumpData() As Form1.MyListviewItemsStruct

        Dim result As New Form1.MyListviewItemsStruct

        ' Count must match the array length: ReDim Item(1) sets an upper bound of 1, giving
        ' indices 0 and 1, so there are two entries. Adding an entry means raising both numbers
        ' together.
        result.Count = 2
        ReDim result.Item(1)

        result.ExtractDataOfSelectedItemOnly = False

        result.IsEndOfBranch = True
        ' -1 lies outside the valid indices 0 and 1, so no entry is selected when the list is
        ' first built.
        result.CurrentlySelectedItem = -1

        'ouputtofile
        result.Item(0) = New Form1.MyListviewItemStruct
        result.Item(0).Index = 0
        result.Item(0).NameText = "OutputToFile"
        result.Item(0).Switch = ">"

        result.Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(0).BrowseDialogType = Form1.BrowseDialogTypeEnum.SaveFileDialog
        result.Item(0).QuoteIfSpace = True
        result.Item(0).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(0).SyntaxID = 7


        ' help item
        result.Item(1) = New Form1.MyListviewItemStruct
        result.Item(1).Index = 1
        result.Item(1).NameText = "Help"
        result.Item(1).Switch = "/?"
        result.Item(1).ExecuteOnDBLClick = True
        result.Item(1).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        result.Item(1).IsHelpItem = True
        result.Item(1).SyntaxID = 8

        Return result
    End Function


#End Region

#Region "Events"

#End Region

End Module

Module Routing_IP_IGMP_Dump

    Public Function InitializeNetshRoutingIPIGMPDumpData() As Form1.MyListviewItemsStruct

        Dim result As New Form1.MyListviewItemsStruct

        ' This uses the same sizing as above, Count 2 with ReDim upper bound 1. The SyntaxIDs
        ' below, 7 and 8, follow one per entry in order.
        result.Count = 2
        ReDim result.Item(1)

        result.ExtractDataOfSelectedItemOnly = False

        result.IsEndOfBranch = True
        result.CurrentlySelectedItem = -1

        'outputtofile
        result.Item(0) = New Form1.MyListviewItemStruct
        result.Item(0).Index = 0
        result.Item(0).NameText = "OutputToFile"
        result.Item(0).Switch = ">"

        result.Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(0).BrowseDialogType = Form1.BrowseDialogTypeEnum.SaveFileDialog
        result.Item(0).QuoteIfSpace = True
        result.Item(0).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(0).SyntaxID = 7


        ' help item
        result.Item(1) = New Form1.MyListviewItemStruct
        result.Item(1).Index = 1
        result.Item(1).NameText = "Help"
        result.Item(1).Switch = "/?"
        result.Item(1).ExecuteOnDBLClick = True
        result.Item(1).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        result.Item(1).IsHelpItem = True
        result.Item(1).SyntaxID = 8

        Return result
    End Function

End Module
