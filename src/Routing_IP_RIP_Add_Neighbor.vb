' Builds the parameter form for adding a RIP neighbor: a required interface name, a required
' neighbor address and a Help entry. Both fields quote their value when it contains a space and
' share background group 1. The list ends the branch, and its SyntaxIDs 7 to 9 run alongside Index
' 0 to 2.
Option Compare Text
Option Explicit On 

Imports CommandXpress.Form1

Module Routing_IP_RIP_Add_Neighbor

    ' Netsh Routing Add IP RIP Neighbor
    Public Function InitializeNetshRoutingIPRIPAddNeighborData() As MyListviewItemsStruct

        Dim CurrentListviewItems As MyListviewItemsStruct
        ReDim CurrentListviewItems.Item(3 - 1)
        CurrentListviewItems.Count = 3
        CurrentListviewItems.ExtractDataOfSelectedItemOnly = False
        CurrentListviewItems.IsEndOfBranch = True
        CurrentListviewItems.CurrentlySelectedItem = -1
        CurrentListviewItems.ParentName = "Netsh routing IP RIP Add Neighbor"

        Dim CurrentItem As MyListviewItemStruct
        CurrentItem.Index = 0
        CurrentItem.NameText = "InterfaceName"
        CurrentItem.Switch = "name="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox
        CurrentItem.QuoteIfSpace = True
        CurrentItem.IsRequired = True
        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        CurrentItem.SyntaxID = 7
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        ' Resetting with New clears IsRequired and QuoteIfSpace from the name item; this item sets
        ' both again itself.
        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 1
        CurrentItem.NameText = "Address"
        ' This is the same "addr=" switch as in the filter forms, but here the field is labelled
        ' Address and, unlike AddressPair there, sets QuoteIfSpace.
        CurrentItem.Switch = "addr="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox

        CurrentItem.QuoteIfSpace = True
        CurrentItem.IsRequired = True
        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        CurrentItem.SyntaxID = 8
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 2
        CurrentItem.NameText = "Help"
        CurrentItem.Switch = "/?"
        ' Help is flagged for double-click execution and takes the help colour; it is the last
        ' slot, Index 2.
        CurrentItem.ExecuteOnDBLClick = True
        CurrentItem.PermanentBgColor = globalHelpItemBackgroundColor_
        CurrentItem.IsHelpItem = True
        CurrentItem.SyntaxID = 9
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        Return CurrentListviewItems

    End Function


End Module
