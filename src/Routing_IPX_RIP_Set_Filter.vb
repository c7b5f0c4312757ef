' Builds the final parameter list for netsh routing ipx rip set filter. It holds a required
' interface name, input/output mode and deny/permit action, then a help entry. IsEndOfBranch ends
' the branch.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_RIP_Set_Filter
    Public Function InitializeNetshRoutingIPXRIPSetFilterData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXRIPSetFilter_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXRIPSetFilter_Data
            .Count = 4
            ' Four items, so ReDim .Item(3) gives indices 0 to 3 and help falls at slot 3.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Mode"
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .IsRequired = True
                ' Mode's two options map Input and Output to the switch texts INPUT and OUTPUT.
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "Input"
                .ComboBoxItems.Item(0).Switch = "INPUT"
                .ComboBoxItems.Item(1).NameText = "Output"
                .ComboBoxItems.Item(1).Switch = "OUTPUT"
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                ' Action offers Deny or Permit with upper-case switch values and takes the group-2
                ' colour that network and mask use in the add and delete lists.
                .NameText = "Action"
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "Deny"
                .ComboBoxItems.Item(0).Switch = "DENY"
                .ComboBoxItems.Item(1).NameText = "Permit"
                .ComboBoxItems.Item(1).Switch = "PERMIT"
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID 10 closes the 7 to 10 run across the four items.
                .SyntaxID = 10
            End With
        End With

        Return globalNetshRoutingIPXRIPSetFilter_Data
    End Function
End Module
