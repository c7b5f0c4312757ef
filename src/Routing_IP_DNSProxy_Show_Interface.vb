' Builds the parameter list for netsh routing IP DNSProxy show interface: a required
' interface-name text entry with the switch "name=", then a help entry with "/?". It matches the
' DHCPRelay show interface list apart from the ParentName text.
Option Compare Text
Option Strict On
Module Routing_IP_DNSProxy_Show_Interface
    Public Function InitializeNetshRoutingIPDNSProxyShowInterfaceData() As Form1.MyListviewItemsStruct


        Dim lvItems As New Form1.MyListviewItemsStruct
        lvItems.Count = 2
        ' Two slots, indexes 0 and 1, match Count 2.
        ReDim lvItems.Item(1)
        lvItems.ExtractDataOfSelectedItemOnly = False
        lvItems.IsEndOfBranch = True
        lvItems.CurrentlySelectedItem = -1
        lvItems.ParentName = "Netsh routing IP DNSProxy Show Interface"
        Dim lvi As Form1.MyListviewItemStruct
        lvi = New Form1.MyListviewItemStruct

        lvi.Index = 0
        lvi.NameText = "InterfaceName"
        lvi.Switch = "name="
        lvi.InputControlType = 1
        lvi.QuoteIfSpace = True
        ' IsRequired is set only on the name entry.
        lvi.IsRequired = True
        lvi.ConcatenateTextValueToPrevText = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        lvi.SyntaxID = 7
        lvItems.Item(0) = lvi


        '************************************************************************
        '**                                                                    **
        '**        Help Listview Item                                          **
        '**                                                                    **
        '************************************************************************
        lvi = New Form1.MyListviewItemStruct
        lvi.Index = 1
        lvi.NameText = "Help"
        lvi.Switch = "/?"
        lvi.ExecuteOnDBLClick = True
        lvi.PermanentBgColor = globalHelpItemBackgroundColor_
        lvi.IsHelpItem = True
        lvi.SyntaxID = 9

        lvItems.Item(1) = lvi

        Return lvItems
    End Function
End Module
