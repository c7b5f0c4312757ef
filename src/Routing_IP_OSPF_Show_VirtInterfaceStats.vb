' Builds the parameter form for the OSPF "show virtifstats" command: two free-text fields, Index
' and RefreshRate, followed by a Help entry. The list is marked as the end of a branch and sets
' ExtractDataOfSelectedItemOnly to False, unlike the menu levels above it. Each item is filled in
' one local variable and then stored at the slot given by its own Index.
Option Compare Text
Option Explicit On 

Imports CommandXpress.Form1

Module Routing_IP_OSPF_Show_VirtInterfaceStats


    Public Function InitializeNetshRoutingIPOSPFShowVirtInterfaceStatsData() As MyListviewItemsStruct
        Dim CurrentListviewItems As MyListviewItemsStruct
        ReDim CurrentListviewItems.Item(3 - 1)
        CurrentListviewItems.Count = 3
        CurrentListviewItems.ExtractDataOfSelectedItemOnly = False
        CurrentListviewItems.IsEndOfBranch = True
        CurrentListviewItems.CurrentlySelectedItem = -1
        CurrentListviewItems.ParentName = "Netsh routing IP OSPF Show virtifstats"

        Dim CurrentItem As MyListviewItemStruct
        CurrentItem.Index = 0
        CurrentItem.NameText = "Index"
        ' The switch text ends in "=" so the entered value can follow it directly; neither field
        ' is marked required.
        CurrentItem.Switch = "index="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox

        CurrentItem.QuoteIfSpace = True
        CurrentItem.ConcatenateTextValueToPrevText = True

        CurrentItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        CurrentItem.SyntaxID = 7
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        ' Assigning New before each item resets every field, so flags set for the previous item do
        ' not carry over.
        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 1
        CurrentItem.NameText = "RefreshRate"
        CurrentItem.Switch = "rr="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox

        CurrentItem.QuoteIfSpace = True
        CurrentItem.ConcatenateTextValueToPrevText = True

        CurrentItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        CurrentItem.SyntaxID = 8
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 2
        CurrentItem.NameText = "Help"
        CurrentItem.Switch = "/?"
        CurrentItem.ExecuteOnDBLClick = True
        ' Help uses the help background colour instead of group 1 and has no input control; it is
        ' flagged for double-click execution.
        CurrentItem.PermanentBgColor = globalHelpItemBackgroundColor_
        CurrentItem.IsHelpItem = True
        CurrentItem.SyntaxID = 9
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        Return CurrentListviewItems


    End Function


End Module
