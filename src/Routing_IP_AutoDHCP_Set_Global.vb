' Builds the option list for netsh routing ip autodhcp set global: scope network, scope mask,
' lease time, log level and a help entry. Every value option ends its Switch in '=', is flagged to
' join its value onto that text, is quoted when the value holds a space, and shares the group 1
' background. None is marked required. The list is flagged as the end of its branch, and no entry
' carries a child list.
Option Compare Text
Option Strict On
Option Explicit On

Module Routing_IP_AutoDHCP_Set_Global
    Function InitializeNetshRoutingIPAutoDHCPSetGlobalData() As Form1.MyListviewItemsStruct
        Dim Temp As New Form1.MyListviewItemsStruct
        With Temp

            .Count = 5
            ' Setting Count first and then ReDim to Count - 1 keeps the two in step: Count 5 gives
            ' slots 0 to 4.
            ReDim .Item(.Count - 1)

            'Do not extract data of selected item only
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP AutoDHCP Set Global"
        End With

        'Command Switches
        With Temp.Item(0)
            .Index = 0
            .NameText = "ScopeNetwork"
            .Switch = "scopenetwork="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With Temp.Item(1)
            .Index = 1
            .NameText = "ScopeMask"
            .Switch = "scopemask="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With Temp.Item(2)
            .Index = 2
            .NameText = "LeaseTime"
            .Switch = "leasetime="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        With Temp.Item(3)
            .Index = 3
            .NameText = "LogLevel"
            .Switch = "loglevel="
            ' Log level pairs input type 4 with a fixed ComboBoxItems list, where the other value
            ' options use type 1 and no list.
            .InputControlType = 4
            .QuoteIfSpace = True
            .ComboBoxItems.Count = 4
            ' Upper bound 3 gives four slots for the Count of 4 set just above; each choice pairs
            ' a capitalised NameText with a lower-case Switch.
            ReDim .ComboBoxItems.Item(3)
            .ComboBoxItems.Item(0).NameText = "None"
            .ComboBoxItems.Item(0).Switch = "none"
            .ComboBoxItems.Item(1).NameText = "Error"
            .ComboBoxItems.Item(1).Switch = "error"
            .ComboBoxItems.Item(2).NameText = "Warn"
            .ComboBoxItems.Item(2).Switch = "warn"
            .ComboBoxItems.Item(3).NameText = "Info"
            .ComboBoxItems.Item(3).Switch = "info"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With

        With Temp.Item(4)
            .Index = 4
            .NameText = "Help"
            ' '/?' is the usual Windows command-line help switch; this entry takes no value, uses
            ' the help background and IsHelpItem flag, and closes the SyntaxID run 7 to 11.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 11
        End With

        InitializeNetshRoutingIPAutoDHCPSetGlobalData = Temp
    End Function

End Module
