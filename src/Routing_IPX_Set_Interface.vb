' Defines the parameter list for IPX Set Interface: a required text interface name, an AdmState
' pick list, a WANProtocol choice between PPP and IPXWAN, and a help entry. AdmState and
' WANProtocol carry keyword switches ending in = and set ConcatenateTextValueToPrevText; neither
' is marked IsRequired, while InterfaceName is.
Option Strict On
Option Explicit On 

Module Routing_IPX_Set_Interface

''' <summary>
''' InitializeNetshRoutingIPXSetInterfaceData
''' </summary>
Public Function InitializeNetshRoutingIPXSetInterfaceData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXSetInterfaceData
        ReDim .Item(3)
        .Count = 4
        .ExtractDataOfSelectedItemOnly = False
        .IsEndOfBranch = True
        .CurrentlySelectedItem = -1

        With .Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With .Item(1)
            .Index = 1
            .NameText = "AdmState"
            .Switch = "ADMSTATE="
            .InputControlType = 4
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Enabled"
            .ComboBoxItems.Item(0).Switch = "ENABLED"
            .ComboBoxItems.Item(1).NameText = "Disabled"
            .ComboBoxItems.Item(1).Switch = "DISABLED"
            .QuoteIfSpace = True
            .ComboBoxItems = enabledDisabledCombo_
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With .Item(2)
            .Index = 2
            .NameText = "WANProtocol"
            .Switch = "WANPROTOCOL="
            ' WANProtocol uses InputControlType 5, whereas every other pick list in these files
            ' uses 4.
            .InputControlType = 5
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "PPP"
            .ComboBoxItems.Item(0).Switch = "PPP"
            .ComboBoxItems.Item(1).NameText = "IPXWAN"
            .ComboBoxItems.Item(1).Switch = "IPXWAN"
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            ' WANProtocol is the only item in this list coloured with group 2.
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 9
        End With

        ' Help is the fourth slot, index 3, matching ReDim .Item(3) and Count = 4, and takes
        ' SyntaxID 10.
        With .Item(3)
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10
        End With

    End With

End Function

End Module
