' Builds the Netsh Diagnostics branch of the shared NetCommandsVirtualListviewTree_ in place,
' writing every field through its full index path instead of filling a local item and returning
' it. InitializeNetshDiagnosticsData resizes the Diagnostics list to five entries and fills them
' in slot order: Connect, Dump, GUI, Ping, Show. Connect, Ping and Show each get an initializer
' call right after their fields are set. Dump and GUI get no call and are flagged as leaves. The
' last call, to the Show initializer, resizes the Show list to sixteen entries and calls one
' initializer per entry in the same way. Both functions are run for their effect on the tree; the
' shown call to the Show initializer discards its result.
Option Compare Text
Imports CommandXpress.Form1
''' <summary>
''' Fills the sixteen child entries of the Show node directly in the shared
''' NetCommandsVirtualListviewTree_ tree. Show is slot 4 of the Netsh Diagnostics list, which sits
''' at slot 2 under top-level slot 7. This must run after InitializeNetshDiagnosticsData has
''' ReDimmed that list, because that ReDim replaces the Show entry and everything under it.
''' </summary>
Module Diagnostics_Show
    ''' <summary>
    ''' Each of the sixteen slots gets the same five fields: a display label, the same label in
    ''' lower case as Switch, SyntaxID 4, its own slot number as Index, and ExecuteOnDBLClick. That
    ''' slot's initializer is called straight after. The function's own result is left at its
    ''' default value.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsShowData() As MyListviewItemsStruct
        ' ReDim without Preserve builds a fresh array of sixteen default entries, slots 0 to 15.
        ' Any Show children already present, and anything stored beneath them, are dropped, so
        ' running this function again rebuilds the whole Show subtree from scratch. To add a
        ' seventeenth entry, raise this bound to 16 and the Count below to 17 together.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15)
        ' Count is set by hand to one more than the ReDim upper bound: bound 15 gives 16 slots. It
        ' is a literal, not read from the array, so the two values must be kept in step.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Count = 16
        ' True on both menu lists in this file. The three option lists elsewhere in this document
        ' (add interface, delete interface, dump) set it to False and also set IsEndOfBranch,
        ' which this list leaves unset.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies below the first slot 0, so the list starts with nothing selected. The Show node
        ' was freshly created by the Diagnostics ReDim, so without this line a numeric default of
        ' 0 would point at the Adapter slot.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        'the item below will be use to know in what MENULVL2 branch we are in when the user will be on the leaf level of netsh scripting
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh Diagnostics Show"

        '**********NETSH DIAGNOSTICS SHOW ADAPTER *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(0).NameText = "Adapter"
        ' Switch is NameText in lower case here and in every one of the sixteen Show entries and
        ' the five Diagnostics entries; only letter case differs between the two fields.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(0).Switch = "adapter"
        ' Every Show entry uses SyntaxID 4, one above the 3 shared by the five Diagnostics
        ' entries. The value is the same across siblings and changes from one level to the next.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(0).SyntaxID = 4
        ' Index repeats the array slot, 0 here. All sixteen blocks keep Index equal to their slot,
        ' so inserting an entry in the middle means shifting both the slot and the Index of every
        ' later block.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(0).Index = 0
        ' All sixteen Show entries set ExecuteOnDBLClick and none sets IsLeaf, and each is
        ' followed by its own initializer call. That call runs after the ReDim at the top of this
        ' function, so whatever it stores beneath this slot survives. Moving a call above the
        ' ReDim would lose it.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_Adapter.InitializeNetshDiagnosticsShowAdapterData()
        '**********NETSH DIAGNOSTICS SHOW ADAPTER *****************************************************

        '**********NETSH DIAGNOSTICS SHOW ALL *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(1).NameText = "All"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(1).Switch = "all"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(1).SyntaxID = 4
        ' Slot 1 is written straight into the array that the ReDim created. No template item is
        ' built and then assigned back, unlike the option lists elsewhere that go through
        ' templateListviewItem.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(1).Index = 1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(1).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_All.InitializeNetshDiagnosticsShowAllData()
        '**********NETSH DIAGNOSTICS SHOW ALL *****************************************************


        '**********NETSH DIAGNOSTICS SHOW CLIENT *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).NameText = "Client"
        ' The Show entries run in alphabetical order from Adapter to Wins. Adding a new entry in
        ' that order shifts the slot and the Index of every block after it.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).Switch = "client"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).Index = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_Client.InitializeNetshDiagnosticsShowClientData()
        '**********NETSH DIAGNOSTICS SHOW CLIENT *****************************************************

        '**********NETSH DIAGNOSTICS SHOW COMPUTER *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).NameText = "Computer"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).Switch = "computer"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).SyntaxID = 4
        ' Index 3 matches slot 3, the fourth of the sixteen entries.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).Index = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_Computer.InitializeNetshDiagnosticsShowComputerData()
        '**********NETSH DIAGNOSTICS SHOW COMPUTER *****************************************************

        '**********NETSH DIAGNOSTICS SHOW DHCP *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).NameText = "DHCP"
        ' This is slot 4 of the Show list, not the Show node itself, which is slot 4 of the
        ' Diagnostics list. In the path, the third index picks the node and the last index picks
        ' this entry.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).Switch = "dhcp"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).Index = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_DHCP.InitializeNetshDiagnosticsShowDHCPData()
        '**********NETSH DIAGNOSTICS SHOW DHCP *****************************************************

        '**********NETSH DIAGNOSTICS SHOW DNS *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).NameText = "DNS"
        ' Every line in this function writes through the same index path 7, 2, 4 and then the
        ' entry slot. If the Diagnostics or Show node moves to another slot, every line here and
        ' the ReDim at the top must change together with the matching lines in
        ' InitializeNetshDiagnosticsData.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).Switch = "dns"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).Index = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_DNS.InitializeNetshDiagnosticsShowDNSData()
        '**********NETSH DIAGNOSTICS SHOW DNS *****************************************************

        '**********NETSH DIAGNOSTICS SHOW Gateway *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).NameText = "Gateway"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).Switch = "gateway"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).SyntaxID = 4
        ' Index 6 matches slot 6; Gateway is the seventh of the sixteen entries.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).Index = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_Gateway.InitializeNetshDiagnosticsShowGatewayData()
        '**********NETSH DIAGNOSTICS SHOW Gateway *****************************************************

        '**********NETSH DIAGNOSTICS SHOW IEProxy *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).NameText = "IEProxy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).Switch = "ieproxy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).SyntaxID = 4
        ' Index 7 is the entry slot. It is unrelated to the top-level Item(7) at the head of the
        ' path.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).Index = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_IEProxy.InitializeNetshDiagnosticsShowIEProxyData()
        '**********NETSH DIAGNOSTICS SHOW IEProxy *****************************************************

        '**********NETSH DIAGNOSTICS SHOW IP *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).NameText = "IP"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).Switch = "ip"
        ' Same SyntaxID 4 as its fifteen siblings; the shown code gives no Show entry a different
        ' value.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).Index = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_IP.InitializeNetshDiagnosticsShowIPData()
        '**********NETSH DIAGNOSTICS SHOW IP *****************************************************

        '**********NETSH DIAGNOSTICS SHOW Mail *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).NameText = "Mail"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).Switch = "mail"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).SyntaxID = 4
        ' Index 9 matches slot 9, the tenth entry.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).Index = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_Mail.InitializeNetshDiagnosticsShowMailData()
        '**********NETSH DIAGNOSTICS SHOW Mail *****************************************************

        '**********NETSH DIAGNOSTICS SHOW Modem *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).NameText = "Modem"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).Switch = "modem"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).SyntaxID = 4
        ' Index 10 matches slot 10; from here on, slot numbers have two digits up to the last
        ' slot, 15.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).Index = 10
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_Modem.InitializeNetshDiagnosticsShowModemData()
        '**********NETSH DIAGNOSTICS SHOW Modem *****************************************************

        '**********NETSH DIAGNOSTICS SHOW News *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).NameText = "News"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).Switch = "news"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).Index = 11
        ' Like every Show entry, News is double-click executable and also has child data filled by
        ' the initializer called next.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_News.InitializeNetshDiagnosticsShowNewsData()
        '**********NETSH DIAGNOSTICS SHOW News *****************************************************

        '**********NETSH DIAGNOSTICS SHOW OS *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).NameText = "OS"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).Switch = "os"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).SyntaxID = 4
        ' Index 12 matches slot 12, the thirteenth entry.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).Index = 12
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_OS.InitializeNetshDiagnosticsShowOSData()
        '**********NETSH DIAGNOSTICS SHOW OS *****************************************************


        '**********NETSH DIAGNOSTICS SHOW Test *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).NameText = "Test"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).Switch = "test"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).SyntaxID = 4
        ' Index 13 matches slot 13. Test is the third-last entry, before Version at 14 and Wins at
        ' 15.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).Index = 13
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_Test.InitializeNetshDiagnosticsShowTestData()
        '**********NETSH DIAGNOSTICS SHOW Test *****************************************************


        '**********NETSH DIAGNOSTICS SHOW Version*****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(14).NameText = "Version"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(14).Switch = "version"
        ' SyntaxID stays 4 up to the final entries; no Show entry uses another value.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(14).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(14).Index = 14
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(14).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_Version.InitializeNetshDiagnosticsShowVersionData()
        '**********NETSH DIAGNOSTICS SHOW Version*****************************************************

        '**********NETSH DIAGNOSTICS SHOW WINS*****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).NameText = "Wins"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).Switch = "wins"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).Index = 15
        ' Slot 15 is the last slot the ReDim at the top allows. Writing to slot 16 would raise an
        ' IndexOutOfRangeException until both the bound and the Count are raised.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).ExecuteOnDBLClick = True
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show_WINS.InitializeNetshDiagnosticsShowWINSData()
        '**********NETSH DIAGNOSTICS SHOW WINS*****************************************************

    End Function
End Module

''' <summary>
''' The one function here creates the Show node and then, as its last step, calls the Show
''' initializer. Calling it therefore always leaves the branch fully built.
''' </summary>
Module Diagnostics
    ''' <summary>
    ''' Fills slots 0 to 4 in order, each with a label, a lower-case Switch, SyntaxID 3 and its slot
    ''' as Index. A slot either gets an initializer call (Connect, Ping, Show) or gets
    ''' ExecuteOnDBLClick and IsLeaf with no call (Dump, GUI).
    ''' </summary>
    Public Function InitializeNetshDiagnosticsData() As MyListviewItemsStruct
        ' ReDim without Preserve gives five default entries, slots 0 to 4, and discards everything
        ' previously under the Diagnostics node, including Show entries from an earlier run. The
        ' calls below then rebuild Connect, Ping and Show from scratch.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4)
        ' Five slots for upper bound 4. If an entry is added, this count and the ReDim bound must
        ' move together.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Count = 5
        ' The same True setting as on the Show list, so both menu levels in this file agree on
        ' this flag.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 is outside the range 0 to 4, so no entry starts selected after a rebuild.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        'the item below will be use to know in what MENULVL2 branch we are in when the user will be on the leaf level of netsh scripting
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh Diagnostics"

        '********** NETSH DIAGNOSTICS CONNECT *****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "Connect"
        ' Connect sets neither ExecuteOnDBLClick nor IsLeaf. Its contents come from the
        ' Diagnostics_Connect initializer, which is called after this slot's fields are set.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "connect"
        ' SyntaxID 3 is shared by all five Diagnostics entries.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Connect.InitializeNetshDiagnosticsConnectData()
        '********** NETSH DIAGNOSTICS Connect *****************************************************

        '********** NETSH DIAGNOSTICS Dump*****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "Dump"
        ' Dump has no initializer call. Its definition ends with the two flags set below.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(1).Switch = "dump"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(1).ExecuteOnDBLClick = True
        ' Only Dump and GUI, of the five Diagnostics entries, set IsLeaf. The Show entries set
        ' ExecuteOnDBLClick without it.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(1).IsLeaf = True
        '********** NETSH DIAGNOSTICS Dump*****************************************************

        '********** NETSH DIAGNOSTICS GUI*****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(2).NameText = "GUI"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(2).Switch = "gui"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(2).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(2).Index = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        ' GUI, at slot 2, mirrors Dump: both flags are set and no call follows, so nothing is
        ' stored beneath this slot after the ReDim leaves it at its defaults.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(2).IsLeaf = True
        '********** NETSH DIAGNOSTICS GUI*****************************************************

        '********** NETSH DIAGNOSTICS Ping*****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).NameText = "Ping"
        ' Ping, like Connect, leaves both flags unset. Its contents come from the Diagnostics_Ping
        ' initializer, called below without parentheses, which Visual Basic accepts for a call
        ' with no arguments.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).Switch = "ping"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).Index = 3

        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Ping.InitializeNetshDiagnosticsPingData
        '********** NETSH DIAGNOSTICS Ping*****************************************************

        '********** NETSH DIAGNOSTICS Show*****************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).NameText = "Show"
        ' Show takes slot 4, the last of the five, so the ReDim bound of 4 above is just large
        ' enough for it.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).Switch = "show"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SyntaxID = 3
        ' Index 4 here is the third step of the path 7, 2, 4 used on every line of
        ' InitializeNetshDiagnosticsShowData, so changing this slot means changing that path too.
        ' The call below discards the Show initializer's result.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).Index = 4

        'Documentation: Netcommands_Docm.vb
        'Declaration : Netcommands_Declaration.vb
        'Syntax      : Netcommands_SYNTAX.vb
        Call Diagnostics_Show.InitializeNetshDiagnosticsShowData
        '********** NETSH DIAGNOSTICS Show *****************************************************
    End Function
End Module
