' Builds the leaf list for deleting a non-persistent route. It holds required destination, mask
' and interface fields, an optional next hop, and a Help item. InitializeNetshRoutingIPDeleteData
' attaches the list under its NoPersitRoute entry, whose switch is "rtmroute". The list matches
' the persistent-route list except for the interface switch.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_Delete_NonPersitentRoute


    Public Function InitializeNetshRoutingIPDeleteNonPersitentRouteData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct
        Dim TempItemStruct As Form1.MyListviewItemStruct

        ' ParentName is not assigned in this list.
        With ReturnItemsStruct
            .Count = 5
            ' With Count = 5, ReDim creates slots 0 through 4 for the five items below.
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

            ' SyntaxID equals Index + 6 throughout this list, running 6 to 10.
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

        'InterfaceName/Index
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 2
            .NameText = "InterfaceName/Index"
            ' This switch is "nameorindex=", while the persistent-route list uses "name=" for its
            ' interface field.
            .Switch = "nameorindex="
            .IsRequired = True
            ' As in the persistent-route list, this field is required; it takes either a name or
            ' an index.
            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1 'Textbox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        ReturnItemsStruct.Item(2) = TempItemStruct
        TempItemStruct = Nothing

        'NextHop
        TempItemStruct = New Form1.MyListviewItemStruct
        ' NextHop is the only optional value field in this list. It is also the only one that uses
        ' the group 2 background color and sets no QuoteIfSpace.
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
        ' The Help item fills the last slot, 4, which Count = 5 reserved.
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
