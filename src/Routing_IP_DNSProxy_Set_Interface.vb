' Builds the parameter list for netsh routing IP DNSProxy set interface: a required interface name
' with the switch "name=", a mode combo box and a help entry. The mode entry builds its own three
' choices, Enable, Disable and Default, instead of using the shared enableDisableCombo_ seen in
' the global set list.
Option Compare Text
Option Strict On
Module Routing_IP_DNSProxy_Set_Interface
    Public Function InitializeNetshRoutingIPDNSProxySetInterfaceData() As Form1.MyListviewItemsStruct


        Dim lvItems As New Form1.MyListviewItemsStruct
        lvItems.Count = 3
        ReDim lvItems.Item(2)
        lvItems.ExtractDataOfSelectedItemOnly = False
        lvItems.IsEndOfBranch = True
        lvItems.CurrentlySelectedItem = -1
        lvItems.ParentName = "Netsh routing IP DNSProxy Set Interface"
        Dim lvi As Form1.MyListviewItemStruct
        lvi = New Form1.MyListviewItemStruct

        lvi.Index = 0
        lvi.NameText = "InterfaceName"
        lvi.Switch = "name="
        lvi.InputControlType = 1
        lvi.QuoteIfSpace = True
        ' Only the name entry is required; mode and help are not.
        lvi.IsRequired = True
        lvi.ConcatenateTextValueToPrevText = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        lvi.SyntaxID = 7
        lvItems.Item(0) = lvi


        lvi = New Form1.MyListviewItemStruct
        lvi.Index = 1
        lvi.NameText = "Mode"
        lvi.Switch = "mode="
        lvi.InputControlType = 4
        lvi.QuoteIfSpace = True
        ' Count 3 and ReDim Item(2) have to agree: three choices at indexes 0, 1 and 2.
        lvi.ComboBoxItems.Count = 3
        ReDim lvi.ComboBoxItems.Item(2)
        lvi.ComboBoxItems.Item(0).NameText = "Enable"
        lvi.ComboBoxItems.Item(0).Switch = "enable"
        lvi.ComboBoxItems.Item(1).NameText = "Disable"
        lvi.ComboBoxItems.Item(1).Switch = "disable"
        lvi.ComboBoxItems.Item(2).NameText = "Default"
        lvi.ComboBoxItems.Item(2).Switch = "default"
        lvi.ConcatenateTextValueToPrevText = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        lvi.SyntaxID = 8
        lvItems.Item(1) = lvi


        '************************************************************************
        '**                                                                    **
        '**        Help Listview Item                                          **
        '**                                                                    **
        '************************************************************************
        lvi = New Form1.MyListviewItemStruct
        ' Help sits in the last slot, index 2, with SyntaxID 9 following Mode's 8.
        lvi.Index = 2
        lvi.NameText = "Help"
        lvi.Switch = "/?"
        lvi.ExecuteOnDBLClick = True
        lvi.PermanentBgColor = globalHelpItemBackgroundColor_
        lvi.IsHelpItem = True
        lvi.SyntaxID = 9

        lvItems.Item(2) = lvi

        Return lvItems
    End Function
End Module
