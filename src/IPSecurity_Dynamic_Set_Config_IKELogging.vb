' Builds the two-entry list for the Set Config child at slot 3 of the shared Item(0) parent: a
' required Value picked from Enable or Disable, followed by Help. The list is sized, flagged as
' the end of its branch with nothing selected, and then filled slot by slot in Index order. The
' parent path must already be allocated, because only this last array is created here.
Option Compare Text


Module IPSecurity_Dynamic_Set_Config_IKELogging


    Public Function InitializeNetshIPSecurityDynamicSetConfigIKELoggingData() As Form1.MyListviewItemsStruct

        ' This list sits at slot 3, compared with 5 for BootMode and 6 for BootExemptions, and all
        ' three set the same ParentName text.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Item(1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Set Config"

        Dim value, Help As Form1.MyListviewItemStruct

        '########################## Value ############################
        value.Index = 0
        value.NameText = "Value"
        value.Switch = "value="
        value.InputControlType = Form1.InputControlTypeEnum.ComboBox
        value.QuoteIfSpace = True
        value.IsRequired = True
        ' Bound 1 gives two choices, matching the Count of 2. The labels and switches differ:
        ' Enable maps to 1 and Disable to 0, the numeric form that netsh ipsec dynamic set config
        ' ikelogging takes. If the items are reordered, each label must stay paired with its
        ' number.
        ReDim value.ComboBoxItems.Item(1)
        value.ComboBoxItems.Count = 2
        value.ComboBoxItems.Item(0).NameText = "Enable"
        value.ComboBoxItems.Item(0).Switch = "1"
        value.ComboBoxItems.Item(1).NameText = "Disable"
        value.ComboBoxItems.Item(1).Switch = "0"

        value.ConcatenateTextValueToPrevText = True
        value.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        value.SyntaxID = 8


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Item(0) = value


        '########################## Help ############################
        Help.Index = 1
        ' Help fills slot 1 and is executed on double-click with /?, the same as the Help entries
        ' of the sibling lists.
        Help.NameText = "Help"
        Help.Switch = "/?"
        Help.ExecuteOnDBLClick = True
        Help.PermanentBgColor = globalHelpItemBackgroundColor_
        Help.IsHelpItem = True
        Help.SyntaxID = 9

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Item(1) = Help

    End Function

End Module
