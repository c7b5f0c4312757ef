' Builds the leaf list for deleting a protocol preference. It holds a required combobox with seven
' routing protocols and a Help item. InitializeNetshRoutingIPDeleteData attaches the list under
' its PrefForProtocol entry, whose switch is "preferenceforprotocol".
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_Delete_PreferenceForProtocol


    Public Function InitializeNetshRoutingIPDeletePreferenceForProtocolData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct
        Dim TempItemStruct As Form1.MyListviewItemStruct

        With ReturnItemsStruct
            ' Count = 2 gives an upper bound of 1, so there are slots 0 and 1.
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
        End With

        'Protocol
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 0
            .NameText = "Protocol"
            .Switch = "proto="
            ' QuoteIfSpace is not set here. Some labels contain spaces, but none of the seven
            ' Switch tokens does.
            .InputControlType = 4 'combobox
            ' ReDim runs before Count is set, so the upper bound 6 and the Count of 7 are two
            ' separate literals. Adding a protocol means raising both and filling the new slot.
            ReDim .ComboBoxItems.Item(6)
            .ComboBoxItems.Count = 7
            .ComboBoxItems.Item(0).NameText = "Auto-Static"
            .ComboBoxItems.Item(0).Switch = "autostatic"
            .ComboBoxItems.Item(1).NameText = "Local"
            .ComboBoxItems.Item(1).Switch = "local"
            ' NameText is the readable label and Switch the short token. For example, "Network
            ' Management" maps to "netmgmt" and "Non dial on demand" maps to "nondod".
            .ComboBoxItems.Item(2).NameText = "Network Management"
            .ComboBoxItems.Item(2).Switch = "netmgmt"
            .ComboBoxItems.Item(3).NameText = "Non dial on demand"
            .ComboBoxItems.Item(3).Switch = "nondod"
            .ComboBoxItems.Item(4).NameText = "OSPF"
            .ComboBoxItems.Item(4).Switch = "ospf"
            .ComboBoxItems.Item(5).NameText = "RIP"
            .ComboBoxItems.Item(5).Switch = "rip"
            .ComboBoxItems.Item(6).NameText = "Static"
            .ComboBoxItems.Item(6).Switch = "static"
            ' The protocol is required. The Help item in slot 1 is the only other entry in this
            ' list.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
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
            .SyntaxID = 7
        End With
        ReturnItemsStruct.Item(1) = TempItemStruct
        TempItemStruct = Nothing

        Return ReturnItemsStruct
    End Function


End Module
