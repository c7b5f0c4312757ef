' Builds and returns the child group for the TTL entry without touching the shared tree. The group
' has a required free-text Time input in slot 0 and a Help item in slot 1. The Set initializer
' stores the result under entry 6.
Option Compare Text
Imports CommandXpress.Form1

Module DHCP_Server_MScope_Set_TTL

    Function InitializeNetshDHCPServerMScopeSetTTLData() As MyListviewItemsStruct

        Dim TmpControlTypeDataTyPeStrct As New MyListviewItemsStruct()
        ' -----------------------------------
        ' Initialize struct for item level 4
        ' -----------------------------------
        TmpControlTypeDataTyPeStrct.Count = 2
        TmpControlTypeDataTyPeStrct.Item = New MyListviewItemStruct(1) {}
        TmpControlTypeDataTyPeStrct.ExtractDataOfSelectedItemOnly = False ' Specifies we want to capture the parent sub listview items data, if any.
        TmpControlTypeDataTyPeStrct.IsEndOfBranch = True
        TmpControlTypeDataTyPeStrct.CurrentlySelectedItem = -1
        ' Unlike the ScopeLife group, which has a Time input of its own, this group sets a
        ' ParentName, and its Time item also sets QuoteIfSpace.
        TmpControlTypeDataTyPeStrct.ParentName = "Netsh DHCP Server MScope Set TTL" ' Used as flag to recognize group.
        ' ==================================================
        ' Add child items Time
        ' ==================================================
        TmpControlTypeDataTyPeStrct.Item(0) = New MyListviewItemStruct() With {.Index = 0, .NameText = "Time", .InputControlType = 1, .IsRequired = True, .QuoteIfSpace = True, .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, .SyntaxID = 8}

        TmpControlTypeDataTyPeStrct.Item(1) = New MyListviewItemStruct() With {.Index = 1, .NameText = "Help", .Switch = "/?", .ExecuteOnDBLClick = True, .PermanentBgColor = globalHelpItemBackgroundColor_, .IsHelpItem = True, .SyntaxID = 9}

        ' Returned to the Set initializer, which assigns it to entry 6's SubListviewItems.
        Return TmpControlTypeDataTyPeStrct

    End Function

End Module
