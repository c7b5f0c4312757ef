' Defines the parameter list for SAP Show Filter: a required interface name entered as text, an
' Input/Output Mode pick list and a help entry, in a node marked IsEndOfBranch.
Option Strict On
Option Explicit On 

Module Routing_IPX_SAP_Show_Filter

''' <summary>
''' InitializeNetshRoutingIPXSAPShowFilterData
''' </summary>
Public Function InitializeNetshRoutingIPXSAPShowFilterData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXSAPShowFilterData
        ReDim .Item(2)
        .Count = 3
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
            .SyntaxID = 7
        End With

        With .Item(1)
            .Index = 1
            .NameText = "Mode"
            .InputControlType = 4
            ' Unlike the SAP Set Filter list, Mode here is not marked IsRequired.
            .QuoteIfSpace = True
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Input"
            .ComboBoxItems.Item(0).Switch = "INPUT"
            .ComboBoxItems.Item(1).NameText = "Output"
            .ComboBoxItems.Item(1).Switch = "OUTPUT"
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        ' Help takes SyntaxID 9 here because this list has no Action item; each leaf list in these
        ' files numbers its items consecutively from 7.
        With .Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With

    End With

End Function

End Module
