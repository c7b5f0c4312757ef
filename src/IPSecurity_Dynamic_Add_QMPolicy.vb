''' <summary>
''' Populates the quick-mode policy node of the global command tree in place. That node is the
''' sibling slot beside the main-mode policy node, under the same parent. After resizing the node to
''' five slots and setting its header, the code writes a required Name textbox, two combobox
''' parameters with fixed choice lists, a security-methods textbox and a Help item. Each item is its
''' own local structure, copied into its slot. The returned structure is a new empty one, so callers
''' get the data only through the tree.
''' </summary>
Module IPSecurity_Dynamic_Add_QMPolicy
    Public Function InitializeNetshIPSecurityDynamicAddQMPolicyData() As Form1.MyListviewItemsStruct
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Count = 5
        ' ReDim to upper bound 4 makes five slots, 0 through 4, matching the Count of 5 set just
        ' above. The node's earlier contents are discarded.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(4)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        ' -1 is outside the 0..4 slot range, so it refers to no entry.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Add QMPolicy"

        ' This local is never filled; it serves only as the return value.
        Dim NetshIPSecurityAddQMPolicyRoot As New Form1.MyListviewItemsStruct
        Dim NetshIPSecurityAddQMPolicyItem0 As New Form1.MyListviewItemStruct
        NetshIPSecurityAddQMPolicyItem0.Index = 0
        NetshIPSecurityAddQMPolicyItem0.NameText = "Name"
        NetshIPSecurityAddQMPolicyItem0.Switch = "name="
        NetshIPSecurityAddQMPolicyItem0.InputControlType = 1
        NetshIPSecurityAddQMPolicyItem0.QuoteIfSpace = True
        ' Only Name sets IsRequired; the other entries keep the default of False.
        NetshIPSecurityAddQMPolicyItem0.IsRequired = True
        NetshIPSecurityAddQMPolicyItem0.ConcatenateTextValueToPrevText = True
        NetshIPSecurityAddQMPolicyItem0.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        NetshIPSecurityAddQMPolicyItem0.SyntaxID = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0) = NetshIPSecurityAddQMPolicyItem0

        ' combobox
        Dim NetshIPSecurityAddQMPolicyItem1 As New Form1.MyListviewItemStruct
        NetshIPSecurityAddQMPolicyItem1.Index = 1
        NetshIPSecurityAddQMPolicyItem1.NameText = "Soft"
        NetshIPSecurityAddQMPolicyItem1.Switch = "soft="
        ' Type 4 is used together with a ComboBoxItems list, unlike the type 1 textbox entries in
        ' this node.
        NetshIPSecurityAddQMPolicyItem1.InputControlType = 4
        ' Upper bound 1 gives two choice slots, and Count is set to 2 to match. The list must be
        ' sized before its entries are written, or indexing them fails.
        ReDim NetshIPSecurityAddQMPolicyItem1.ComboBoxItems.Item(1)
        NetshIPSecurityAddQMPolicyItem1.ComboBoxItems.Count = 2
        ' Each choice pairs the NameText shown with its own lowercase Switch text, for example Yes
        ' with yes.
        NetshIPSecurityAddQMPolicyItem1.ComboBoxItems.Item(0).NameText = "No"
        NetshIPSecurityAddQMPolicyItem1.ComboBoxItems.Item(0).Switch = "no"
        NetshIPSecurityAddQMPolicyItem1.ComboBoxItems.Item(1).NameText = "Yes"
        NetshIPSecurityAddQMPolicyItem1.ComboBoxItems.Item(1).Switch = "yes"
        ' The combobox entries set no QuoteIfSpace; none of their fixed Switch values contains a
        ' space.
        NetshIPSecurityAddQMPolicyItem1.ConcatenateTextValueToPrevText = True
        NetshIPSecurityAddQMPolicyItem1.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        NetshIPSecurityAddQMPolicyItem1.SyntaxID = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1) = NetshIPSecurityAddQMPolicyItem1

        ' combobox
        Dim NetshIPSecurityAddQMPolicyItem2 As New Form1.MyListviewItemStruct
        NetshIPSecurityAddQMPolicyItem2.Index = 2
        NetshIPSecurityAddQMPolicyItem2.NameText = "PFSGroup"
        NetshIPSecurityAddQMPolicyItem2.Switch = "pfsgroup="
        NetshIPSecurityAddQMPolicyItem2.InputControlType = 4
        ' Upper bound 4 allocates five choices, Group1 through NoPFS, and Count 5 must stay in
        ' step with it.
        ReDim NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(4)
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Count = 5
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(0).NameText = "Group1"
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(0).Switch = "grp1"
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(1).NameText = "Group2"
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(1).Switch = "grp2"
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(2).NameText = "Group3"
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(2).Switch = "grp3"
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(3).NameText = "GroupMM"
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(3).Switch = "grpmm"
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(4).NameText = "NoPFS"
        NetshIPSecurityAddQMPolicyItem2.ComboBoxItems.Item(4).Switch = "nopfs"
        NetshIPSecurityAddQMPolicyItem2.ConcatenateTextValueToPrevText = True
        NetshIPSecurityAddQMPolicyItem2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        NetshIPSecurityAddQMPolicyItem2.SyntaxID = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2) = NetshIPSecurityAddQMPolicyItem2

        Dim NetshIPSecurityAddQMPolicyItem3 As New Form1.MyListviewItemStruct
        NetshIPSecurityAddQMPolicyItem3.Index = 3
        NetshIPSecurityAddQMPolicyItem3.NameText = "QMSecMethods"
        NetshIPSecurityAddQMPolicyItem3.Switch = "qmsecmethods="
        ' QMSecMethods carries QuoteIfSpace, like Name; the two combobox entries do not.
        NetshIPSecurityAddQMPolicyItem3.QuoteIfSpace = True
        NetshIPSecurityAddQMPolicyItem3.InputControlType = 1
        NetshIPSecurityAddQMPolicyItem3.ConcatenateTextValueToPrevText = True
        NetshIPSecurityAddQMPolicyItem3.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        NetshIPSecurityAddQMPolicyItem3.SyntaxID = 10
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(3) = NetshIPSecurityAddQMPolicyItem3

        ' Help takes the last slot, 4, and SyntaxID 11, continuing the run from 7 to 11 in slot
        ' order. Adding a parameter means moving Help up and raising both Count and the ReDim
        ' bound.
        Dim NetshIPSecurityAddQMPolicyHelpItem As New Form1.MyListviewItemStruct
        NetshIPSecurityAddQMPolicyHelpItem.Index = 4
        NetshIPSecurityAddQMPolicyHelpItem.NameText = "Help"
        NetshIPSecurityAddQMPolicyHelpItem.Switch = "/?"
        NetshIPSecurityAddQMPolicyHelpItem.ExecuteOnDBLClick = True
        NetshIPSecurityAddQMPolicyHelpItem.PermanentBgColor = globalHelpItemBackgroundColor_
        NetshIPSecurityAddQMPolicyHelpItem.IsHelpItem = True
        NetshIPSecurityAddQMPolicyHelpItem.SyntaxID = 11
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(4) = NetshIPSecurityAddQMPolicyHelpItem

        Return NetshIPSecurityAddQMPolicyRoot
    End Function
End Module
