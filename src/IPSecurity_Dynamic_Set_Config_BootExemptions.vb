' Builds the two-entry list for the Set Config child at slot 6 under the path Item(7), Item(4),
' Item(1), Item(3), Item(0): a required free-text Value followed by Help. The list is sized, its
' list-level fields are set, and then each staged entry is stored at the slot equal to its Index.
' Only this last list is allocated here, so every level above it must already exist.
Option Compare Text


Module IPSecurity_Dynamic_Set_Config_BootExemptions

	Public Function InitializeNetshIPSecurityDynamicSetConfigBootExemptionsData() As Form1.MyListviewItemsStruct

        ' The Count of 2 with the ReDim bound 1 gives slots 0 and 1. Indexing Item(6) requires the
        ' parent array to be at least seven long already.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).SubListviewItems.Item(1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Set Config"

        Dim Value, Help As Form1.MyListviewItemStruct

        '########################## Value ############################
        Value.Index = 0
        Value.NameText = "Value"
        Value.Switch = "value="
        ' This is free text. Like the boot mode and IKE logging values, QuoteIfSpace is set here.
        Value.QuoteIfSpace = True
        Value.InputControlType = Form1.InputControlTypeEnum.TextBox
        Value.IsRequired = True
        Value.ConcatenateTextValueToPrevText = True
        Value.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' Value uses SyntaxID 8 and Help uses 9, the same numbers the BootMode and IKELogging
        ' lists use, so SyntaxID repeats across these sibling lists.
        Value.SyntaxID = 8


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).SubListviewItems.Item(0) = Value


        '########################## Help ############################
        Help.Index = 1
        ' Help fills the last slot and runs /? on double-click with the help colour, the same as
        ' in the other Set Config lists.
        Help.NameText = "Help"
        Help.Switch = "/?"
        Help.ExecuteOnDBLClick = True
        Help.PermanentBgColor = globalHelpItemBackgroundColor_
        Help.IsHelpItem = True
        Help.SyntaxID = 9

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).SubListviewItems.Item(1) = Help

    End Function

End Module
