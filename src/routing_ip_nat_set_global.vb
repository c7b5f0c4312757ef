' Builds the end-of-branch table for setting NAT global values: TCP and UDP timeout inputs, a log
' level chosen from four fixed values, and a help entry. None of the three parameters sets
' IsRequired, unlike the name items in the interface tables. SyntaxID rises from 7 to 10 in slot
' order.
Option Compare Text
Option Explicit On

Module Routing_IP_NAT_Set_Global

    Public Function InitializeNetshRoutingIPNATSetGlobalData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_Set_GlobalData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_Set_GlobalData.Count = 4
        ' Item(3) gives four slots, matching Count 4.
        ReDim Routing_IP_NAT_Set_GlobalData.Item(3)
        Routing_IP_NAT_Set_GlobalData.ExtractDataOfSelectedItemOnly = False
        Routing_IP_NAT_Set_GlobalData.IsEndOfBranch = True
        Routing_IP_NAT_Set_GlobalData.CurrentlySelectedItem = -1
        Routing_IP_NAT_Set_GlobalData.ParentName = "Netsh routing IP NAT Set Global"

        With Routing_IP_NAT_Set_GlobalData.Item(0)
            .Index = 0
            .NameText = "TCPTimeoutMinutes"
            .Switch = "tcptimeoutmins="
            ' Both timeout items are type-1 inputs, set up the same way apart from Switch and
            ' SyntaxID.
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With Routing_IP_NAT_Set_GlobalData.Item(1)
            .Index = 1
            .NameText = "UDPTimeoutMinutes"
            .Switch = "udptimeoutmins="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With Routing_IP_NAT_Set_GlobalData.Item(2)
            .Index = 2
            .NameText = "LogLevel"
            .Switch = "loglevel="
            ' Type 4 goes with the ComboBoxItems list below, as it does for Mode in the interface
            ' tables.
            .InputControlType = 4
            .QuoteIfSpace = True
            ' Four slots, Count 4; each label is capitalised and its token is the same word in
            ' lower case, e.g. 'Warn' and 'warn'.
            ReDim .ComboBoxItems.Item(3)
            .ComboBoxItems.Count = 4
            .ComboBoxItems.Item(0).NameText = "None"
            .ComboBoxItems.Item(0).Switch = "none"
            .ComboBoxItems.Item(1).NameText = "Error"
            .ComboBoxItems.Item(1).Switch = "error"
            .ComboBoxItems.Item(2).NameText = "Warn"
            .ComboBoxItems.Item(2).Switch = "warn"
            .ComboBoxItems.Item(3).NameText = "Info"
            .ComboBoxItems.Item(3).Switch = "info"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        ' Help takes the last slot, index 3, with SyntaxID 10, one above LogLevel.
        With Routing_IP_NAT_Set_GlobalData.Item(3)
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10
        End With

        Return Routing_IP_NAT_Set_GlobalData
    End Function

End Module
