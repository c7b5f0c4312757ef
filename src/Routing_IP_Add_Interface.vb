' Builds the parameter list for adding a routing IP interface: a required interface name, an
' optional state combo, then help, marked as the end of its branch.
Option Explicit On
Option Strict On

Module Routing_IP_Add_Interface

    Public Function InitializeNetshRoutingIPAddInterfaceData() As Form1.MyListviewItemsStruct
        'Netsh>Interface>add interface [name=]<interface> [[state=]<state>]
        Dim Data As Form1.MyListviewItemsStruct
        Dim Index As Integer

        With Data
            ' Count 3 pairs with ReDim .Item(2), which gives indices 0 through 2.
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP Add Interface"

            Index = 0
            With Data.Item(Index)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' The name is required, which matches the unbracketed <interface> in the syntax
                ' comment; state is bracketed there and is not required here.
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            Index = 1
            With Data.Item(Index)
                .Index = 1
                .NameText = "State"
                .Switch = "state="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' The state choices are taken from enableDisableCombo_ instead of being listed
                ' here, so this field offers whatever that value holds when this function runs.
                .ComboBoxItems = enableDisableCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            Index = 2
            With Data.Item(Index)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID goes 6, 7, 8 across the three items in order.
                .SyntaxID = 8
            End With

        End With

        InitializeNetshRoutingIPAddInterfaceData = Data

    End Function

End Module
