' Builds the two-entry list for the Set Config child at slot 5, under the same Item(0) parent as
' the IKELogging and BootExemptions lists. The list holds a required Value chosen from a fixed
' set, followed by Help. Like its siblings, it allocates only its own list. It therefore needs the
' path above to be allocated first, but it writes nothing the sibling initializers write, so their
' relative order does not matter.
Option Compare Text


Module IPSecurity_Dynamic_Set_Config_BootMode

    Public Function InitializeNetshIPSecurityDynamicSetConfigBootModeData() As Form1.MyListviewItemsStruct

        ' The Count of 2 and the ReDim bound 1 must agree, so a third entry would require changing
        ' both.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).SubListviewItems.Item(1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Set Config"

        Dim Value, Help As Form1.MyListviewItemStruct

        '########################## Value ############################
        Value.Index = 0
        Value.NameText = "Value"
        Value.Switch = "value="
        ' Value here is a fixed ComboBox, whereas the Value under slot 6 is a TextBox.
        Value.InputControlType = Form1.InputControlTypeEnum.ComboBox
        Value.QuoteIfSpace = True
        Value.IsRequired = True
        ' Bound 2 gives three choices, matching the Count of 3. Each Switch holds the lower-case
        ' netsh boot mode keyword stateful, block or permit, and NameText holds the capitalised
        ' label.
        ReDim Value.ComboBoxItems.Item(2)
        Value.ComboBoxItems.Count = 3
        Value.ComboBoxItems.Item(0).NameText = "StateFul"
        Value.ComboBoxItems.Item(0).Switch = "stateful"
        Value.ComboBoxItems.Item(1).NameText = "Block"
        Value.ComboBoxItems.Item(1).Switch = "block"
        Value.ComboBoxItems.Item(2).NameText = "Permit"
        Value.ComboBoxItems.Item(2).Switch = "permit"

        Value.ConcatenateTextValueToPrevText = True
        Value.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Value.SyntaxID = 8


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).SubListviewItems.Item(0) = Value


        '########################## Help ############################
        Help.Index = 1
        ' Help again takes the last slot, with SyntaxID 9, the same number used by the two sibling
        ' lists.
        Help.NameText = "Help"
        Help.Switch = "/?"
        Help.ExecuteOnDBLClick = True
        Help.PermanentBgColor = globalHelpItemBackgroundColor_
        Help.IsHelpItem = True
        Help.SyntaxID = 9

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).SubListviewItems.Item(1) = Help

    End Function

End Module
