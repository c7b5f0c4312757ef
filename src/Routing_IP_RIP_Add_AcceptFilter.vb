' Builds the parameter form for adding a RIP accept filter: an interface name, an address pair and
' a Help entry, three items in all. Both data fields are required text boxes in background group
' 1, and the list is marked as the end of a branch. SyntaxID runs 7, 8, 9, which is each item's
' Index plus 7.
Option Compare Text
Option Explicit On 

Imports CommandXpress.Form1

Module Routing_IP_RIP_Add_AcceptFilter

    ' add acceptfilter

    'name=interfacename
    'addr=addresspair


    ' Netsh Routing Add IP RIP AcceptFilter
    Public Function InitializeNetshRoutingIPRIPAddAcceptFilterData() As MyListviewItemsStruct

        Dim CurrentListviewItems As MyListviewItemsStruct
        ReDim CurrentListviewItems.Item(3 - 1)
        CurrentListviewItems.Count = 3
        CurrentListviewItems.ExtractDataOfSelectedItemOnly = False
        CurrentListviewItems.IsEndOfBranch = True
        CurrentListviewItems.CurrentlySelectedItem = -1
        CurrentListviewItems.ParentName = "Netsh routing IP RIP Add AcceptFilter"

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
        ' Index doubles as the array slot, so it must stay within 0..2; a repeated Index would
        ' overwrite an earlier item and leave another slot at its defaults.
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 1
        CurrentItem.NameText = "AddressPair"
        CurrentItem.Switch = "addr="
        ' Unlike InterfaceName, AddressPair leaves QuoteIfSpace at its default of False.
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox

        CurrentItem.IsRequired = True

        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        CurrentItem.SyntaxID = 8
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 2
        CurrentItem.NameText = "Help"
        CurrentItem.Switch = "/?"
        CurrentItem.ExecuteOnDBLClick = True
        CurrentItem.PermanentBgColor = globalHelpItemBackgroundColor_
        ' IsHelpItem and the "/?" switch set this entry apart from the two parameters above it.
        CurrentItem.IsHelpItem = True
        CurrentItem.SyntaxID = 9
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        Return CurrentListviewItems

    End Function


End Module
