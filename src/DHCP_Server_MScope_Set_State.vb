' Builds and returns the child group for the State entry. The group has a required combo-box input
' and a Help item. The combo box offers two choices, each pairing a display name with a switch
' text. The Set initializer stores the result under entry 5.
Option Compare Text
Imports CommandXpress.Form1

Module DHCP_Server_MScope_Set_State

    Function InitializeNetshDHCPServerMScopeSetStateData() As MyListviewItemsStruct
        Dim TmpControlTypeDataTyPeStrct As New MyListviewItemsStruct
        ' -----------------------------------
        ' Initialize struct for item level 4
        ' -----------------------------------
        TmpControlTypeDataTyPeStrct.Count = 2
        TmpControlTypeDataTyPeStrct.Item = New MyListviewItemStruct(1) {}
        TmpControlTypeDataTyPeStrct.ExtractDataOfSelectedItemOnly = False ' Specifies we want to capture the parent sub listview items data, if any.
        TmpControlTypeDataTyPeStrct.IsEndOfBranch = True
        TmpControlTypeDataTyPeStrct.CurrentlySelectedItem = -1
        ' Recognition text for this group, following the same naming pattern as the Name and TTL
        ' groups.
        TmpControlTypeDataTyPeStrct.ParentName = "Netsh DHCP Server MScope Set State" ' Used as flag to recognize group.

        ' =================================
        ' Add child items Setting
        ' =================================
        TmpControlTypeDataTyPeStrct.Item(0) = New MyListviewItemStruct() With {.Index = 0, .NameText = "Setting", .InputControlType = 4, .IsRequired = True, .QuoteIfSpace = True, .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, .SyntaxID = 8}
        ' The combo array is allocated only after Item(0) has been created, because creating
        ' Item(0) again would start with fresh ComboBoxItems. A bound of 1 gives two slots, which
        ' matches the Count of 2 set below.
        TmpControlTypeDataTyPeStrct.Item(0).ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}

        ' ======================================================
        ' Set level 5 combobox items
        ' ======================================================
        TmpControlTypeDataTyPeStrct.Item(0).ComboBoxItems.Count = 2

        ' Names and switches are paired by slot: slot 0 holds Deactivate with "0", and slot 1
        ' holds Activate with "1".
        TmpControlTypeDataTyPeStrct.Item(0).ComboBoxItems.Item(0).NameText = "Deactivate"
        TmpControlTypeDataTyPeStrct.Item(0).ComboBoxItems.Item(0).Switch = "0"

        TmpControlTypeDataTyPeStrct.Item(0).ComboBoxItems.Item(1).NameText = "Activate"
        TmpControlTypeDataTyPeStrct.Item(0).ComboBoxItems.Item(1).Switch = "1"

        ' ====================================
        TmpControlTypeDataTyPeStrct.Item(1) = New MyListviewItemStruct() With {.Index = 1, .NameText = "Help", .Switch = "/?", .ExecuteOnDBLClick = True, .PermanentBgColor = globalHelpItemBackgroundColor_, .IsHelpItem = True, .SyntaxID = 9}

        ' Returned to the Set initializer, which assigns it to entry 5's SubListviewItems.
        Return TmpControlTypeDataTyPeStrct

    End Function

End Module
