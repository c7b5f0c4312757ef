' Builds the parameter form for adding a RIP announce filter, with the same three-item layout as
' the accept-filter form: a required interface name, a required address pair and a Help entry.
' Apart from ParentName and the function name, the two builders are identical. The list ends the
' branch, and its SyntaxIDs 7 to 9 match Index 0 to 2 plus 7.
Option Compare Text
Option Explicit On 

Imports CommandXpress.Form1

Module Routing_IP_RIP_Add_AnnounceFilter


    'name=interfacename 
    'addr=addresspair


    ' Netsh Routing Add IP RIP AnnounceFiler
    Public Function InitializeNetshRoutingIPRIPAddAnnounceFilterData() As MyListviewItemsStruct

        Dim CurrentListviewItems As MyListviewItemsStruct
        ' An upper bound of 3 - 1 gives slots 0, 1 and 2, which matches Count = 3.
        ReDim CurrentListviewItems.Item(3 - 1)
        CurrentListviewItems.Count = 3
        CurrentListviewItems.ExtractDataOfSelectedItemOnly = False
        CurrentListviewItems.IsEndOfBranch = True
        CurrentListviewItems.CurrentlySelectedItem = -1
        CurrentListviewItems.ParentName = "Netsh routing IP RIP Add AnnounceFilter"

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

        ' New resets all fields, so the QuoteIfSpace set for InterfaceName is not inherited here,
        ' and AddressPair stays without that flag.
        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 1
        CurrentItem.NameText = "AddressPair"
        CurrentItem.Switch = "addr="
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
        ' Help is marked by IsHelpItem and the "/?" switch and uses the help colour rather than
        ' group 1.
        CurrentItem.IsHelpItem = True
        CurrentItem.SyntaxID = 9
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        Return CurrentListviewItems

    End Function


End Module
