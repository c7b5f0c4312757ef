Option Compare Text

Imports VB = Microsoft.VisualBasic

Module NetStatistics
    ''' <summary>
    ''' Netstat option table: eleven entries in Item(0 To 10), each Index equal to its slot, with
    ''' SyntaxID running 2 to 12.
    ''' </summary>
    Function InitializeNetStatsData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        tmp.Count = 11
        ReDim tmp.Item(0 To 10)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1
        tmp.ParentName = "Netstat"


        ' InputControlType 2 entries carry only a fixed Switch and no combo values.
        Dim ttmp As Form1.MyListviewItemStruct
        ttmp.Index = 0
        ttmp.NameText = "ShowAll"
        ttmp.Switch = "-a"
        ttmp.InputControlType = 2
        ttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ttmp.SyntaxID = 2
        tmp.Item(0) = ttmp

        Dim tttmp As Form1.MyListviewItemStruct
        tttmp.Index = 1
        tttmp.NameText = "ShowExecutables"
        tttmp.Switch = "-b"
        tttmp.InputControlType = 2
        tttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tttmp.SyntaxID = 3
        tmp.Item(1) = tttmp

        Dim ttttmp As Form1.MyListviewItemStruct
        ttttmp.Index = 2
        ttttmp.NameText = "ShowEthernetStats"
        ttttmp.Switch = "-e"
        ttttmp.InputControlType = 2
        ttttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ttttmp.SyntaxID = 4
        tmp.Item(2) = ttttmp

        Dim tttttmp As Form1.MyListviewItemStruct
        tttttmp.Index = 3
        tttttmp.NameText = "ShowAddresses&Ports"
        tttttmp.Switch = "-n"
        tttttmp.InputControlType = 2
        tttttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tttttmp.SyntaxID = 5
        tmp.Item(3) = tttttmp

        ' Reuses tttttmp from the -n entry. Every field set there is set again here; a field added
        ' to one but not the other would carry over.
        tttttmp.Index = 4
        tttttmp.NameText = "ShowOwningProcessID"
        tttttmp.Switch = "-o"
        tttttmp.InputControlType = 2
        tttttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tttttmp.SyntaxID = 6
        tmp.Item(4) = tttttmp

        Dim ttttttmp As Form1.MyListviewItemStruct
        ttttttmp.Index = 5
        ttttttmp.NameText = "ShowProtocolConnections"
        ttttttmp.Switch = "-p"
        ttttttmp.InputControlType = 5
        ' ReDim comes before Count here. The order does not matter, but Count 8 must match Item(0
        ' To 7).
        ReDim ttttttmp.ComboBoxItems.Item(0 To 7)
        ttttttmp.ComboBoxItems.Count = 8
        ' NameText is the display label, and Switch holds the lowercase protocol name given after
        ' -p.
        ttttttmp.ComboBoxItems.Item(0).NameText = "ICMP"
        ttttttmp.ComboBoxItems.Item(0).Switch = "icmp"
        ttttttmp.ComboBoxItems.Item(1).NameText = "ICMPv6"
        ttttttmp.ComboBoxItems.Item(1).Switch = "icmpv6"
        ttttttmp.ComboBoxItems.Item(2).NameText = "IP"
        ttttttmp.ComboBoxItems.Item(2).Switch = "ip"
        ttttttmp.ComboBoxItems.Item(3).NameText = "IPv6"
        ttttttmp.ComboBoxItems.Item(3).Switch = "ipv6"
        ttttttmp.ComboBoxItems.Item(4).NameText = "TCP"
        ttttttmp.ComboBoxItems.Item(4).Switch = "tcp"
        ttttttmp.ComboBoxItems.Item(5).NameText = "TCPv6"
        ttttttmp.ComboBoxItems.Item(5).Switch = "tcpv6"
        ttttttmp.ComboBoxItems.Item(6).NameText = "UDP"
        ttttttmp.ComboBoxItems.Item(6).Switch = "udp"
        ttttttmp.ComboBoxItems.Item(7).NameText = "UDPv6"
        ttttttmp.ComboBoxItems.Item(7).Switch = "udpv6"
        ttttttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ttttttmp.SyntaxID = 7
        tmp.Item(5) = ttttttmp

        Dim tttttttmp As Form1.MyListviewItemStruct
        tttttttmp.Index = 6
        tttttttmp.NameText = "ShowRoutingTable"
        tttttttmp.Switch = "-r"
        tttttttmp.InputControlType = 2
        tttttttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tttttttmp.SyntaxID = 8
        tmp.Item(6) = tttttttmp

        Dim ttttttttmp As Form1.MyListviewItemStruct
        ttttttttmp.Index = 7
        ttttttttmp.NameText = "ShowPerProtocolStats"
        ttttttttmp.Switch = "-s"
        ttttttttmp.InputControlType = 2
        ttttttttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ttttttttmp.SyntaxID = 9
        tmp.Item(7) = ttttttttmp


        Dim tttttttttmp As Form1.MyListviewItemStruct
        tttttttttmp.Index = 8
        tttttttttmp.NameText = "ShowComponents"
        tttttttttmp.Switch = "-v"
        tttttttttmp.InputControlType = 2
        tttttttttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tttttttttmp.SyntaxID = 10
        tmp.Item(8) = tttttttttmp


        ' No Switch is set, since netstat reads the refresh interval as a bare number after the
        ' options.
        Dim ttttttttttmp As Form1.MyListviewItemStruct
        ttttttttttmp.Index = 9
        ttttttttttmp.NameText = "RefreshInterval"
        ttttttttttmp.InputControlType = 1
        ttttttttttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ttttttttttmp.SyntaxID = 11
        tmp.Item(9) = ttttttttttmp


        ' Help entry: no InputControlType, the help background colour, IsHelpItem set, and
        ' ExecuteOnDBLClick for /?.
        Dim tttttttttttmp As Form1.MyListviewItemStruct
        tttttttttttmp.Index = 10
        tttttttttttmp.NameText = "Help"
        tttttttttttmp.Switch = "/?"
        tttttttttttmp.ExecuteOnDBLClick = True
        tttttttttttmp.PermanentBgColor = globalHelpItemBackgroundColor_
        tttttttttttmp.IsHelpItem = True
        tttttttttttmp.SyntaxID = 12
        tmp.Item(10) = tttttttttttmp

        Return tmp
    End Function
End Module
