' Builds the option list for netsh routing autodhcp set interface: a required interface name, a
' required mode, and a help entry. Both value options end their Switch in '=', join their value
' onto it, quote values containing spaces and use the group 1 background. The list is flagged as
' the end of its branch.
Option Compare Text
Option Strict On
Option Explicit On

Module Routing_IP_AutoDHCP_Set_Interface
    Function InitializeNetshRoutingIPAutoDHCPSetInterfaceData() As Form1.MyListviewItemsStruct
        Dim Temp As New Form1.MyListviewItemsStruct
        With Temp

            .Count = 3
            ' Count 3 with ReDim to Count - 1 gives slots 0 to 2, matching the Index values below.
            ReDim .Item(.Count - 1)

            'Do not extract data of selected item only
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing AutoDHCP Set Interface"
        End With

        'Command Switches
        With Temp.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7

        End With

        With Temp.Item(1)
            .Index = 1
            .NameText = "Mode"
            .Switch = "mode="
            .InputControlType = 4
            .QuoteIfSpace = True
            ' Mode takes the shared enable/disable combo list from structures rather than filling
            ' its own entries here, so its choices follow that shared list.
            .ComboBoxItems = CommandXpress.structures.enableDisableCombo_
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        'Help
        With Temp.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With

        InitializeNetshRoutingIPAutoDHCPSetInterfaceData = Temp
    End Function

End Module
