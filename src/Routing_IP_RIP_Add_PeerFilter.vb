' Builds the two-item parameter form for adding a RIP peer filter: a required Server text field
' followed by a Help entry. The list ends the branch, starts with CurrentlySelectedItem at -1, and
' sets ExtractDataOfSelectedItemOnly to False like the other parameter forms.
Option Compare Text
Option Explicit On 

Imports CommandXpress.Form1

Module Routing_IP_RIP_Add_PeerFilter

    ' Netsh Routing Add IP RIP PeerFilter
    Public Function InitializeNetshRoutingIPRIPAddPeerFilterData() As MyListviewItemsStruct
        Dim CurrentListviewItems As MyListviewItemsStruct
        ' Only two slots, 0 and 1, so Help sits at Index 1 here instead of 2 as in the three-item
        ' forms.
        ReDim CurrentListviewItems.Item(2 - 1)
        CurrentListviewItems.Count = 2
        CurrentListviewItems.ExtractDataOfSelectedItemOnly = False
        CurrentListviewItems.IsEndOfBranch = True

        CurrentListviewItems.CurrentlySelectedItem = -1
        CurrentListviewItems.ParentName = "Netsh routing IP RIP Add PeerFilter"


        Dim CurrentItem As MyListviewItemStruct
        CurrentItem.Index = 0
        CurrentItem.NameText = "Server"
        CurrentItem.Switch = "server="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox
        CurrentItem.QuoteIfSpace = True
        CurrentItem.IsRequired = True
        CurrentItem.ConcatenateTextValueToPrevText = True

        CurrentItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        CurrentItem.SyntaxID = 7
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 1
        CurrentItem.NameText = "Help"
        CurrentItem.Switch = "/?"
        CurrentItem.ExecuteOnDBLClick = True
        CurrentItem.PermanentBgColor = globalHelpItemBackgroundColor_
        CurrentItem.IsHelpItem = True
        ' Help keeps SyntaxID 9 even though it is the second item, so in this form SyntaxID is not
        ' Index plus 7.
        CurrentItem.SyntaxID = 9
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        Return CurrentListviewItems


    End Function

End Module
