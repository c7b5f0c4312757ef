' Builds and returns the two-entry ISATAP Set State form: a required state drop-down offering
' Enable, Disable and Default, followed by a help entry. It fills its own result through With on
' the function name, so nothing is written into the global tree here.
Option Compare Text
Option Explicit On

Module IPv6_ISATAP_Set_State
    Public Function InitializeNetshInterfaceIPv6ISATAPSetStateData() As Form1.MyListviewItemsStruct
        With InitializeNetshInterfaceIPv6ISATAPSetStateData
            .Count = 2
            .Item = New Form1.MyListviewItemStruct(1) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 ISATAP Set State"

            With .Item(0)
                .Index = 0
                .NameText = "State"
                .Switch = "state="
                .InputControlType = 4
                ' State here is the only entry in this document marked IsRequired; the same
                ' drop-down in Set Router leaves the flag unset.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Upper bound 2 gives three slots, 0 to 2, which matches Count 3 on the next line.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "Enable"
                .ComboBoxItems.Item(0).Switch = "enabled"
                .ComboBoxItems.Item(1).NameText = "Disable"
                .ComboBoxItems.Item(1).Switch = "disabled"
                .ComboBoxItems.Item(2).NameText = "Default"
                .ComboBoxItems.Item(2).Switch = "default"
                .SyntaxID = 8
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True ' The Help For this sub item will popup
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 10
            End With
        End With
    End Function
End Module
