' Builds the two children of the IPSecExemptions setting in the shared command tree, at slot 1 of
' the Dynamic Set Config list, which the Config module sizes and labels before calling here. The
' first child is a required Value combo box listing 0 to 3, and the second is a Help entry flagged
' to run /? on double click. All changes are made in place in the global tree, and Config ignores
' what the function returns.
Option Compare Text
Option Strict Off
Option Explicit On
Imports CommandXpress.Form1

Module IPSecurity_Dynamic_Set_Config_IPSecExemptions
    Public Function InitializeNetshIPSecurityDynamicSetConfigIPSecExemptionsData() As MyListviewItemsStruct
        ' Count 2 pairs with the upper bound of 1 in the ReDim. Because there is no Preserve, any
        ' previous children are discarded, so a second call starts clean.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Set Config"


        Dim NetshIPSecurityDynamicSetConfigIPSecExemptionsData As MyListviewItemsStruct

        ' Slot 0 holds the value. Its Index must equal its array position, as Help's 1 does below.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0)

            .Index = 0
            .NameText = "Value"
            .Switch = "value="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .IsRequired = True


            ' Four entries with upper bound 3. Here each display text equals its Switch, so
            ' choosing 2 produces the text 2.
            ReDim .ComboBoxItems.Item(3)
            .ComboBoxItems.Count = 4
            .ComboBoxItems.Item(0).NameText = "0"
            .ComboBoxItems.Item(0).Switch = "0"
            .ComboBoxItems.Item(1).NameText = "1"
            .ComboBoxItems.Item(1).Switch = "1"
            .ComboBoxItems.Item(2).NameText = "2"
            .ComboBoxItems.Item(2).Switch = "2"
            .ComboBoxItems.Item(3).NameText = "3"
            .ComboBoxItems.Item(3).Switch = "3"

            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8

        End With


        ' Help is set up the same way as in the other Set Config leaves: SyntaxID 9 against 8 for
        ' the value item, plus the help background color.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1)

            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9

        End With



        Return NetshIPSecurityDynamicSetConfigIPSecExemptionsData

    End Function
End Module
