' Builds the leaf list for deleting a persistent route. It holds three required textboxes
' (destination, mask and interface name), an optional next hop, and a Help item.
' InitializeNetshRoutingIPDeleteData attaches the list under its PersistentRoute entry.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_Delete_PersistentRoute


    Public Function InitializeNetshRoutingIPDeletePersistentRouteData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct
        Dim TempItemStruct As Form1.MyListviewItemStruct

        ' No ParentName is assigned here, as in the other lists under the Delete menu.
        With ReturnItemsStruct
            .Count = 5
            ' Count = 5 gives upper bound 4, so slots 0 through 4 match the Index values 0 through
            ' 4 assigned below.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
        End With

        'DestinationAddress
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 0
            .NameText = "DestinationAddress"
            .Switch = "dest="
            .InputControlType = 1 'Textbox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

            ' SyntaxID runs from 6 to 10, always Index + 6 in this list.
            .SyntaxID = 6
        End With
        ReturnItemsStruct.Item(0) = TempItemStruct
        TempItemStruct = Nothing

        'DestinationMask
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 1
            .NameText = "DestinationMask"
            .Switch = "mask="
            .InputControlType = 1 'Textbox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        ReturnItemsStruct.Item(1) = TempItemStruct
        TempItemStruct = Nothing

        'InterfaceName
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 2
            .NameText = "InterfaceName"
            ' The interface switch here is "name=", while the non-persistent route list uses
            ' "nameorindex=".
            .Switch = "name="
            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1 'Textbox
            .QuoteIfSpace = True
            ' The destination, mask and interface-name fields are all required. Only NextHop below
            ' is optional.
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        ReturnItemsStruct.Item(2) = TempItemStruct
        TempItemStruct = Nothing

        'NextHop
        TempItemStruct = New Form1.MyListviewItemStruct
        ' NextHop leaves IsRequired and QuoteIfSpace unset, and it is the one field with the group
        ' 2 background color.
        With TempItemStruct
            .Index = 3
            .NameText = "NextHop"
            .Switch = "nhop="
            .InputControlType = 1 'Textbox
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 9
        End With
        ReturnItemsStruct.Item(3) = TempItemStruct
        TempItemStruct = Nothing

        'Help item
        TempItemStruct = New Form1.MyListviewItemStruct
        ' The Help item is kept in the final slot, after every value field.
        With TempItemStruct
            .Index = 4
            .NameText = "Help"
            .Switch = "/?" 'globalHelpSwitch will be concatenated to it later
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10
        End With
        ReturnItemsStruct.Item(4) = TempItemStruct
        TempItemStruct = Nothing

        Return ReturnItemsStruct
    End Function

End Module
