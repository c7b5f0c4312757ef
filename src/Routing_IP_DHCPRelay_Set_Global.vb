' Builds the leaf list for the global settings of the DHCP relay Set command: an optional combobox
' for the log level and a Help item. InitializeNetshRoutingIPDHCPRelaySetData attaches the list as
' the SubListviewItems of its Global entry.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_DHCPRelay_Set_Global


    Public Function InitializeNetshRoutingIPDHCPRelaySetGlobalData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct
        Dim TempItemStruct As Form1.MyListviewItemStruct

        With ReturnItemsStruct
            .Count = 2
            ' Count = 2, so ReDim gives Item an upper bound of 1.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP DHCPRelay Set Global"
        End With

        'LogLevel
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 0
            .NameText = "LogLevel"
            .Switch = "loglevel="
            ' The value comes from a fixed set of four choices rather than free text, and
            ' IsRequired is left unset.
            .InputControlType = 4 'Combobox
            .QuoteIfSpace = True
            ' Count is set before the ReDim on the next line because the ReDim reads it: 4 - 1
            ' gives ComboBoxItems slots 0 through 3, one for each option filled below.
            .ComboBoxItems.Count = 4
            ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
            ' Each option pairs a capitalized NameText with a lowercase Switch token. For example,
            ' the "Warn" entry at slot 2 carries the switch "warn".
            .ComboBoxItems.Item(0).NameText = "None"
            .ComboBoxItems.Item(0).Switch = "none"
            .ComboBoxItems.Item(1).NameText = "Error"
            .ComboBoxItems.Item(1).Switch = "error"
            .ComboBoxItems.Item(2).NameText = "Warn"
            .ComboBoxItems.Item(2).Switch = "warn"
            .ComboBoxItems.Item(3).NameText = "Info"
            .ComboBoxItems.Item(3).Switch = "info"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        ReturnItemsStruct.Item(0) = TempItemStruct
        TempItemStruct = Nothing

        'Help item
        TempItemStruct = New Form1.MyListviewItemStruct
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
