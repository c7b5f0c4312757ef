' Builds and returns the child group for the ScopeLife entry without touching the shared tree. The
' group has a required free-text Time input in slot 0 and a Help item in slot 1. The Set
' initializer stores the result under entry 4.
Option Compare Text
Imports CommandXpress.Form1

Module DHCP_Server_MScope_Set_ScopeLife

    Function InitializeNetshDHCPServerMScopeSetScopeLifeData() As MyListviewItemsStruct

        Dim TmpControlTypeDataTyPeStrct As New MyListviewItemsStruct()
        ' -----------------------------------
        ' Initialize struct for item level 4
        ' -----------------------------------
        TmpControlTypeDataTyPeStrct.Count = 2
        TmpControlTypeDataTyPeStrct.Item = New MyListviewItemStruct(1) {}
        TmpControlTypeDataTyPeStrct.ExtractDataOfSelectedItemOnly = False ' Specifies we want to capture the parent sub listview items data, if any.
        TmpControlTypeDataTyPeStrct.IsEndOfBranch = True
        ' Unlike the Name, State and TTL groups, this group sets no ParentName.
        TmpControlTypeDataTyPeStrct.CurrentlySelectedItem = -1
        ' ==================================================
        ' Add child items Time
        ' ==================================================
        TmpControlTypeDataTyPeStrct.Item(0) = New MyListviewItemStruct() With {.Index = 0, .NameText = "Time", .InputControlType = 1, .IsRequired = True, .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, .SyntaxID = 8}

        ' Slot 1 is the last slot, because the array bound of 1 allows only indexes 0 and 1.
        TmpControlTypeDataTyPeStrct.Item(1) = New MyListviewItemStruct() With {.Index = 1, .NameText = "Help", .Switch = "/?", .ExecuteOnDBLClick = True, .PermanentBgColor = globalHelpItemBackgroundColor_, .IsHelpItem = True, .SyntaxID = 9}

        ' Returned by value to the Set initializer, which assigns it to entry 4's
        ' SubListviewItems.
        Return TmpControlTypeDataTyPeStrct

    End Function

End Module
