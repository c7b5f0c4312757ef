' Builds the final parameter list for netsh routing ipx rip add filter. It holds interface name,
' input/output mode, network and mask, each flagged required, followed by a help entry.
' IsEndOfBranch marks that no deeper level follows. ExtractDataOfSelectedItemOnly is False here,
' whereas the menu levels above set it to True.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_RIP_Add_Filter
    Public Function InitializeNetshRoutingIPXRIPAddFilterData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXRIPAddFilter_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXRIPAddFilter_Data
            ' Count is set first and the array is sized from it, so Count 5 gives ReDim .Item(4)
            ' with indices 0 through 4; Index on each item repeats its array position.
            .Count = 5
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing ipx rip Add filter"

            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                ' Interface name and mode share the group-1 background colour; network and mask
                ' below use group 2.
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Mode"
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .IsRequired = True
                ' The option list is sized the same way as the item array, and each option pairs a
                ' display NameText with the upper-case text placed in Switch.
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
                .NameText = "Network"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "Mask"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                ' The help entry has the /? switch and no input control, and it is the one item in
                ' this list that runs on double-click.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID runs 7 to 11 across the five items, continuing upward from the 6 on the
                ' parent Filter entry.
                .SyntaxID = 11
            End With
        End With

        Return globalNetshRoutingIPXRIPAddFilter_Data
    End Function
End Module
