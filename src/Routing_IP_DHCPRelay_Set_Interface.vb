' Builds the leaf list for per-interface settings of the DHCP relay Set command. It holds two
' required items (interface name and relay mode), two optional textboxes (maximum hop and minimum
' seconds) and a Help item, in that order. The parent Set menu attaches it under its Interface
' entry.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_DHCPRelay_Set_Interface


    Public Function InitializeNetshRoutingIPDHCPRelaySetInterfaceData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct
        Dim TempItemStruct As Form1.MyListviewItemStruct

        With ReturnItemsStruct
            .Count = 5
            ' Count = 5, so ReDim gives an upper bound of 4 and slots 0 through 4. The five items
            ' below fill exactly those slots.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP DHCPRelay Set Interface"
        End With

        'InterfaceName
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .InputControlType = 1 'Textbox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' Across this list, each SyntaxID equals Index + 7, running 7 to 11. Reordering items
            ' means updating both fields.
            .SyntaxID = 7
        End With
        ReturnItemsStruct.Item(0) = TempItemStruct
        TempItemStruct = Nothing

        'RelayMode
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 1
            .NameText = "RelayMode"
            .Switch = "relaymode="
            .InputControlType = 4 'combobox
            .QuoteIfSpace = True
            ' The options are taken from enableDisableCombo_ rather than built here, unlike the
            ' LogLevel combobox in the Global list.
            .ComboBoxItems = enableDisableCombo_
            ' Both the interface name and the relay mode are required. The hop and seconds fields
            ' below are optional.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        ReturnItemsStruct.Item(1) = TempItemStruct
        TempItemStruct = Nothing

        'MaximumHop
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 2
            .NameText = "MaximumHop"
            .Switch = "maxhop="
            ' The code sets no numeric check here, so any text can be entered even though the
            ' field is named for a hop count.
            .InputControlType = 1 'Textbox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        ReturnItemsStruct.Item(2) = TempItemStruct
        TempItemStruct = Nothing

        'MinimumSeconds
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 3
            .NameText = "MinimumSeconds"
            .Switch = "minsecs="
            ' Like MaximumHop, this is a plain optional textbox with no range check in the code.
            .InputControlType = 1 'Textbox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With
        ReturnItemsStruct.Item(3) = TempItemStruct
        TempItemStruct = Nothing

        'Help item
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            ' The Help item stays in the last slot, Index 4, so a new field has to be inserted
            ' before it and the Index values after it shifted.
            .Index = 4
            .NameText = "Help"
            .Switch = "/?" 'globalHelpSwitch will be concatenated to it later
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 11
        End With
        ReturnItemsStruct.Item(4) = TempItemStruct
        TempItemStruct = Nothing

        Return ReturnItemsStruct
    End Function

End Module
