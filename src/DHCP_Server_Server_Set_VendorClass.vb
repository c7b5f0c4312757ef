' Populates child slot 14 of the shared command tree, next to the user class node at slot 13, with
' the entries for the DHCP server set vendorclass command: a name field and the help switch. The
' sizing block runs first, because its ReDim would otherwise erase the filled entries.
Option Compare Text
Option Explicit On

Module DHCP_Server_Server_Set_VendorClass
    Public Function InitializeNetshDHCPServerServerSetVendorClassData() As Form1.MyListviewItemsStruct

        '"Netsh DHCP Server Set vendorClass Name = <string>
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(14).SubListviewItems
            .Count = 2
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 is outside the 0..1 slot range, so no entry begins selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh DHCP Server Set VendorClass"

        End With

        '###################################################################################################
        'netsh dhcp server Set VendorClass
        '###################################################################################################
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(14).SubListviewItems

            '1
            .Item(0).Index = 0
            .Item(0).NameText = "Name"
            .Item(0).InputControlType = InputControlTypeEnum.TextBox
            .Item(0).QuoteIfSpace = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 6
            '####################################################
            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True
            .Item(1).SyntaxID = 7
        End With
    End Function
End Module
