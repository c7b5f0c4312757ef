' Defines the parameter list for SAP Set Filter: a required interface name typed as text, required
' Mode and Action pick lists, and a closing help entry. The node is marked IsEndOfBranch with
' ExtractDataOfSelectedItemOnly False, unlike the branch levels above it, which set it True.
Option Strict On
Option Explicit On 

Module Routing_IPX_SAP_Set_Filter

''' <summary>
''' InitializeNetshRoutingIPXSAPSetFilterData
''' </summary>
Public Function InitializeNetshRoutingIPXSAPSetFilterData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXSAPSetFilterData
        ReDim .Item(3)
        .Count = 4
        .ExtractDataOfSelectedItemOnly = False
        .IsEndOfBranch = True
        .CurrentlySelectedItem = -1

        With .Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID values run 7, 8, 9 and 10 in item order, following the 5 and 6 used by the
            ' two parent levels.
            .SyntaxID = 7
        End With

        With .Item(1)
            .Index = 1
            .NameText = "Mode"
            .InputControlType = 4
            .QuoteIfSpace = True
            .IsRequired = True
            ' ReDim .ComboBoxItems.Item(1) makes two slots, matching ComboBoxItems.Count = 2; each
            ' choice pairs a NameText with an upper-case Switch, e.g. Output with OUTPUT.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Input"
            .ComboBoxItems.Item(0).Switch = "INPUT"
            .ComboBoxItems.Item(1).NameText = "Output"
            .ComboBoxItems.Item(1).Switch = "OUTPUT"
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With .Item(2)
            .Index = 2
            .NameText = "Action"
            .InputControlType = 4
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Deny"
            .ComboBoxItems.Item(0).Switch = "DENY"
            .ComboBoxItems.Item(1).NameText = "Permit"
            .ComboBoxItems.Item(1).Switch = "PERMIT"
            .QuoteIfSpace = True
            .IsRequired = True
            ' Action uses the group 2 background colour, while InterfaceName and Mode share group
            ' 1.
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 9
        End With

        With .Item(3)
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10
        End With

    End With

End Function

End Module
