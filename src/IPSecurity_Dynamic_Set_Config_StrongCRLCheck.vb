' Builds the children of the StrongCRLCheck setting at slot 4 of the Dynamic Set Config list: a
' required Value combo box with three levels and a Help entry. The Config module names slot 4 and
' calls this only after creating the seven-slot parent array. The hard-coded paths here depend on
' that layout staying fixed.
Option Compare Text
Option Strict Off
Option Explicit On
Imports CommandXpress.Form1

Module IPSecurity_Dynamic_Set_Config_StrongCRLCheck
    Public Function InitializeNetshIPSecurityDynamicSetConfigStrongCRLCheckData() As MyListviewItemsStruct
        ' Count 2 with upper bound 1 gives two slots. ReDim without Preserve resets them, so
        ' calling twice yields the same branch.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).SubListviewItems.Item(1)

        ' These are leaf-list settings: extraction is not limited to the selected item, no level
        ' lies below, and -1 leaves nothing selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Set Config"


        Dim NetshIPSecurityDynamicSetConfigStrongCRLCheckData As MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).SubListviewItems.Item(0)

            .Index = 0
            .NameText = "Value"
            .Switch = "value="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .IsRequired = True

            ' Three entries with upper bound 2. The display order runs Strong, Standard, Disable
            ' while the Switch texts run 2, 1, 0. The list position is therefore not the emitted
            ' value: position 0, Strong, sends 2.
            ReDim .ComboBoxItems.Item(2)
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "Strong"
            .ComboBoxItems.Item(0).Switch = "2"
            .ComboBoxItems.Item(1).NameText = "Standard"
            .ComboBoxItems.Item(1).Switch = "1"
            .ComboBoxItems.Item(2).NameText = "Disable"
            .ComboBoxItems.Item(2).Switch = "0"

            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 8 for the value and 9 for Help match the other Set Config leaves.
            .SyntaxID = 8

        End With


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).SubListviewItems.Item(1)

            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9

        End With



        Return NetshIPSecurityDynamicSetConfigStrongCRLCheckData

    End Function
End Module
