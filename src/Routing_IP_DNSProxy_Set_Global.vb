' Builds the parameter list for netsh routing IP DNSProxy set global. It holds a required
' query-timeout text entry, three combo-box entries for DNS mode, WINS mode and log level, and a
' help entry at index 4. The two mode entries share the enableDisableCombo_ choice list, while the
' log-level entry fills in its own four choices. Every parameter sets QuoteIfSpace and
' ConcatenateTextValueToPrevText, and SyntaxID runs from 7 to 11 in entry order.
Option Compare Text
Option Strict On
Module Routing_IP_DNSProxy_Set_Global
    Public Function InitializeNetshRoutingIPDNSProxySetGlobalData() As Form1.MyListviewItemsStruct


        Dim lvItems As New Form1.MyListviewItemsStruct
        lvItems.Count = 5
        ' ReDim Item(4) gives five slots, indexes 0 to 4, which matches Count 5 and the last Index
        ' value of the help entry.
        ReDim lvItems.Item(4)
        lvItems.ExtractDataOfSelectedItemOnly = False
        lvItems.IsEndOfBranch = True
        lvItems.CurrentlySelectedItem = -1
        lvItems.ParentName = "Netsh routing IP DNSProxy Set Global"
        Dim lvi As Form1.MyListviewItemStruct
        lvi = New Form1.MyListviewItemStruct

        lvi.Index = 0
        lvi.NameText = "QueryTimeout"
        lvi.Switch = "querytimeout="
        lvi.InputControlType = 1
        lvi.QuoteIfSpace = True
        ' QueryTimeout is the only entry in this list marked IsRequired.
        lvi.IsRequired = True
        lvi.ConcatenateTextValueToPrevText = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        lvi.SyntaxID = 7
        lvItems.Item(0) = lvi


        lvi = New Form1.MyListviewItemStruct
        lvi.Index = 1
        lvi.NameText = "DNSMode"
        lvi.Switch = "dnsmode="
        ' In these files InputControlType 4 always comes with ComboBoxItems, while the text
        ' entries use 1.
        lvi.InputControlType = 4
        lvi.QuoteIfSpace = True
        ' Both mode entries point at the shared enableDisableCombo_ instead of building their own
        ' choices.
        lvi.ComboBoxItems = enableDisableCombo_
        lvi.ConcatenateTextValueToPrevText = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        lvi.SyntaxID = 8
        lvItems.Item(1) = lvi


        lvi = New Form1.MyListviewItemStruct
        lvi.Index = 2
        lvi.NameText = "WINSMode"
        lvi.Switch = "winsmode="
        lvi.InputControlType = 4
        lvi.QuoteIfSpace = True
        lvi.ComboBoxItems = enableDisableCombo_
        lvi.ConcatenateTextValueToPrevText = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        lvi.SyntaxID = 9
        lvItems.Item(2) = lvi

        lvi = New Form1.MyListviewItemStruct
        lvi.Index = 3
        lvi.NameText = "LogLevel"
        lvi.Switch = "loglevel="
        lvi.InputControlType = 4
        lvi.QuoteIfSpace = True
        ' Count 4 with ReDim Item(3) gives choices at indexes 0 to 3. Each choice has a
        ' capitalised label in NameText and a lowercase word in Switch, as with "Warn" and "warn".
        lvi.ComboBoxItems.Count = 4
        ReDim lvi.ComboBoxItems.Item(3)
        lvi.ComboBoxItems.Item(0).NameText = "None"
        lvi.ComboBoxItems.Item(0).Switch = "none"
        lvi.ComboBoxItems.Item(1).NameText = "Error"
        lvi.ComboBoxItems.Item(1).Switch = "error"
        lvi.ComboBoxItems.Item(2).NameText = "Warn"
        lvi.ComboBoxItems.Item(2).Switch = "warn"
        lvi.ComboBoxItems.Item(3).NameText = "Info"
        lvi.ComboBoxItems.Item(3).Switch = "info"
        lvi.ConcatenateTextValueToPrevText = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        lvi.SyntaxID = 10
        lvItems.Item(3) = lvi
        '************************************************************************
        '**                                                                    **
        '**        Help Listview Item                                          **
        '**                                                                    **
        '************************************************************************
        lvi = New Form1.MyListviewItemStruct
        ' The help entry takes the last slot, index 4, and SyntaxID 11, one past LogLevel's 10.
        lvi.Index = 4
        lvi.NameText = "Help"
        lvi.Switch = "/?"
        lvi.ExecuteOnDBLClick = True
        lvi.PermanentBgColor = globalHelpItemBackgroundColor_
        lvi.IsHelpItem = True
        lvi.SyntaxID = 11

        lvItems.Item(4) = lvi

        Return lvItems
    End Function
End Module
