' Builds the final parameter list for netsh routing ipx rip show filter. It holds an interface
' name, an input/output mode and a help entry, and IsEndOfBranch marks that no deeper level
' follows.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_RIP_Show_Filter
    Public Function InitializeNetshRoutingIPXRIPShowFilterData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXRIPShowFilter_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXRIPShowFilter_Data
            .Count = 3
            ' Count 3 gives ReDim .Item(2), slots 0 to 2, with help last.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Interface name is the only item flagged required in this list.
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Mode"
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                ' Mode is not set IsRequired here, whereas the add, delete and set lists do set
                ' it.
                .QuoteIfSpace = True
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
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID 9 ends the 7 to 9 run across the three items.
                .SyntaxID = 9
            End With
        End With

        Return globalNetshRoutingIPXRIPShowFilter_Data
    End Function
End Module
