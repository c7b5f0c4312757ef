' Builds the leaf list under the Interface entry of the DHCP relay Delete menu. It holds a
' required interface-name textbox and a Help item, and has the same layout as the Add Interface
' list.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_DHCPRelay_Delete_Interface


    Public Function InitializeNetshRoutingIPDHCPRelayDeleteInterfaceData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct
        Dim TempItemStruct As Form1.MyListviewItemStruct

        With ReturnItemsStruct
            .Count = 2
            ' Count = 2 gives Item an upper bound of 1. Changing the number of items means
            ' changing Count, and the ReDim follows from it.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            ' Unlike the Add Interface list's ParentName, this one includes "IP".
            .ParentName = "Netsh routing IP DHCPRelay Delete Interface"
        End With

        'InterfaceName
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            ' Index 0 matches Item(0) below.
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .InputControlType = 1 'Textbox
            ' IsRequired is True here, while the Help item leaves it unset.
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
        ' The Help item's SyntaxID is 9, the same literal that the Add Interface Help item uses.
        With TempItemStruct
            .Index = 1
            .NameText = "Help"
            .Switch = "/?" 'globalHelpSwitch will be concatenated to it later
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
        ReturnItemsStruct.Item(1) = TempItemStruct
        TempItemStruct = Nothing

        Return ReturnItemsStruct
    End Function

End Module
