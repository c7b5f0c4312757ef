' Populates child slot 13 of the shared command tree with the DHCP server set userclass entries:
' one name field and the help switch. The first With block sizes the array to two slots and marks
' the node as a branch end. The second fills the slots and must run after it, because ReDim drops
' earlier contents.
Option Compare Text
Option Explicit On

Module DHCP_Server_Server_Set_UserClass
    Public Function InitializeNetshDHCPServerServerSetUserClassData() As Form1.MyListviewItemsStruct
        '#####################################################################################################
        '"Netsh DHCP Server Set UserClass Name = <string>
        '#####################################################################################################

        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(13).SubListviewItems
            ' A Count of 2 pairs with ReDim .Item(1), whose upper bound of 1 gives slots 0 and 1.
            .Count = 2
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh DHCP Server Set UserClass"
        End With


        '###################################################################################################
        'netsh dhcp server Set UserClass
        '###################################################################################################
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(13).SubListviewItems

            '1
            .Item(0).Index = 0
            .Item(0).NameText = "Name"
            .Item(0).InputControlType = InputControlTypeEnum.TextBox
            ' IsRequired is left unassigned for Name, unlike the required fields in the option
            ' value and credentials nodes, so it keeps its default value.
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
