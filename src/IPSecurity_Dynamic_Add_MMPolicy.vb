''' <summary>
''' Fills the main-mode policy parameter node of the global command tree in place. It reaches that
''' node through a fixed index path under the netsh entry at slot 7 and its IPSecurity child at slot
''' 4. It sizes the node for six entries, sets the node's header fields, then writes five textbox
''' parameters and a trailing Help item into slots 0 through 5. Every Item array along the path must
''' already be allocated when this runs, because each step indexes into one. The structure it
''' returns is a fresh, unfilled one, and the data lives only in the tree.
''' </summary>
Module IPSecurity_Dynamic_Add_MMPolicy
    Public Function InitializeNetshIPSecurityDynamicAddMMPolicyData() As Form1.MyListviewItemsStruct
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Count = 6
        ' ReDim without Preserve discards whatever the node held and allocates upper bound 5,
        ' which gives six slots to match Count. Adding a parameter means raising both values and
        ' moving Help to the new last index.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(5)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside the 0..5 slot range, so it names none of the six entries.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Add MMPolicy"

        Dim subChildItem As Form1.MyListviewItemStruct
        Dim NetshIPSecurityAddMMPolicyRoot As New Form1.MyListviewItemsStruct
        ' Setting the structure to Nothing zeroes all its fields. That lets the members be
        ' assigned directly without New, and it makes each parameter start from default values.
        subChildItem = Nothing
        subChildItem.Index = 0
        subChildItem.NameText = "Name"
        subChildItem.Switch = "name="
        subChildItem.InputControlType = 1
        subChildItem.QuoteIfSpace = True
        ' Name is the only parameter here that sets IsRequired; the other four keep the default of
        ' False.
        subChildItem.IsRequired = True
        subChildItem.ConcatenateTextValueToPrevText = True
        subChildItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        subChildItem.SyntaxID = 7
        ' Each entry is copied into the slot matching its Index field. The two must stay equal
        ' when entries are added or reordered.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0) = subChildItem

        subChildItem = Nothing
        subChildItem.Index = 1
        subChildItem.NameText = "QuickModesPerMainMode"
        subChildItem.Switch = "qmpermm="
        subChildItem.InputControlType = 1
        subChildItem.QuoteIfSpace = True
        subChildItem.ConcatenateTextValueToPrevText = True
        subChildItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SyntaxID rises by one per entry in slot order, from 7 for Name to 12 for Help.
        subChildItem.SyntaxID = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1) = subChildItem

        subChildItem = Nothing
        subChildItem.Index = 2
        subChildItem.NameText = "MMLifeTime"
        subChildItem.Switch = "mmlifetime="
        subChildItem.InputControlType = 1
        subChildItem.QuoteIfSpace = True
        subChildItem.ConcatenateTextValueToPrevText = True
        subChildItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        subChildItem.SyntaxID = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2) = subChildItem

        subChildItem = Nothing
        subChildItem.Index = 3
        subChildItem.NameText = "SoftSAExpirationTime"
        subChildItem.Switch = "softsaexpirationtime="
        subChildItem.InputControlType = 1
        subChildItem.QuoteIfSpace = True
        subChildItem.ConcatenateTextValueToPrevText = True
        subChildItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        subChildItem.SyntaxID = 10
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3) = subChildItem

        subChildItem = Nothing
        subChildItem.Index = 4
        subChildItem.NameText = "MMSecurityMethods"
        subChildItem.Switch = "mmsecmethods="
        subChildItem.QuoteIfSpace = True
        subChildItem.InputControlType = 1
        subChildItem.ConcatenateTextValueToPrevText = True
        subChildItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        subChildItem.SyntaxID = 11
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4) = subChildItem

        ' The Help item is built from a New structure instead of by resetting subChildItem; both
        ' ways start with default fields.
        Dim NetshIPSecurityDynamicAddMMPolicyHelpItem As New Form1.MyListviewItemStruct
        NetshIPSecurityDynamicAddMMPolicyHelpItem.Index = 5
        NetshIPSecurityDynamicAddMMPolicyHelpItem.NameText = "Help"
        NetshIPSecurityDynamicAddMMPolicyHelpItem.Switch = "/?"
        NetshIPSecurityDynamicAddMMPolicyHelpItem.ExecuteOnDBLClick = True
        NetshIPSecurityDynamicAddMMPolicyHelpItem.PermanentBgColor = globalHelpItemBackgroundColor_
        NetshIPSecurityDynamicAddMMPolicyHelpItem.IsHelpItem = True
        NetshIPSecurityDynamicAddMMPolicyHelpItem.SyntaxID = 12
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(5) = NetshIPSecurityDynamicAddMMPolicyHelpItem

        Return NetshIPSecurityAddMMPolicyRoot
    End Function
End Module
