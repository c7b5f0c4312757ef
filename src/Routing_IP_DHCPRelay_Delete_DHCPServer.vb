' Builds the leaf list under the DHCPServer entry of the DHCP relay Delete menu. It holds one
' required server textbox and a Help item, and has the same shape as the Add variant of this list.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_DHCPRelay_Delete_DHCPServer


    Public Function InitializeNetshRoutingIPDHCPRelayDeleteDHCPServerData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct
        Dim TempItemStruct As Form1.MyListviewItemStruct

        With ReturnItemsStruct
            .Count = 2
            ' ReDim sizes Item from Count, so Count = 2 yields slots 0 and 1. Count must be
            ' assigned before this line.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing DHCPRelay Delete DHCPServer"
        End With

        'Server
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 0
            .NameText = "Server"
            ' In these lists, every item whose switch ends in '=' also sets
            ' ConcatenateTextValueToPrevText.
            .Switch = "server="
            .InputControlType = 1 'Textbox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        ReturnItemsStruct.Item(0) = TempItemStruct
        TempItemStruct = Nothing

        'Help item
        TempItemStruct = New Form1.MyListviewItemStruct
        ' The Help item has no InputControlType. It is marked by IsHelpItem and ExecuteOnDBLClick,
        ' and it sits in the last slot.
        With TempItemStruct
            .Index = 1
            .NameText = "Help"
            .Switch = "/?" 'globalHelpSwitch will be concatenated to it later
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
        ReturnItemsStruct.Item(1) = TempItemStruct
        TempItemStruct = Nothing

        Return ReturnItemsStruct
    End Function

End Module
