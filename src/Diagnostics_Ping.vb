Option Compare Text

''' <summary>
''' Each Diagnostics_Ping module fills one fixed child of the same ping parent: Host 0, DHCP 2,
''' DNS 3, Gateway 4, IP 6, IPHost 7, Wins 11. Two modules given the same index would overwrite
''' each other's node, whichever runs last winning.
''' </summary>
Module Diagnostics_Ping_DHCP

    ''' <summary>
    ''' Rebuilds the DHCP ping node at child 2 of Item(7).Item(2).Item(3). The parent chain must
    ''' already be allocated and reach index 2, or the indexing throws. The array is replaced
    ''' each call, so calling again resets both entries. It must be allocated before the With
    ''' blocks, which write straight into slots 0 and 1.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsPingDHCPData() As Form1.MyListviewItemsStruct

        ' Count has to match the slots allocated below. New MyListviewItemStruct(1) {} takes
        ' an upper bound, not a length, so it gives slots 0 and 1, which is 2 entries. A third
        ' entry would need Count = 3 and an upper bound of 2.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(2).SubListviewItems.Count = 2
        ' NOTE: Always Add 1 to the Current Number of SubItems. In this Instance 1 + 1 = 2.

        '' IMPORTANT ------
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(2). _
        SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        ' NOTE:  Always Add 1 to the number of total sub Items(Including SubLevel Items that Must also be dimed). In this instance 1 + 1 = 2


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Neither entry below is given a SubListviewItems list of its own, so this node is
        ' flagged as the last level of the tree.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True


        ' -1 lies outside the valid slot range 0 to 1, so the node starts with no entry
        ' selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        '  First Level SubItems of Command-String
        ' NOTE:  Listview Index Starts with zero(0)

        NetCommandsVirtualListviewTree_.Item(7). _
        SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2). _
        SubListviewItems.ParentName = "Netsh Diagnostics Ping DHCP"


        '///////////////////////// Level 0 SubItem (Listview Index 0) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(2).SubListviewItems.Item(0)
            ' Index repeats the array slot the entry sits in. Keep the two equal if entries
            ' are reordered or inserted.
            .Index = 0
            .NameText = "Adapter"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' Input entries use the group 1 colour while the help entry uses its own, so the
            ' two kinds stay apart in the list.
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' Parameter syntax for the typed target, against Switch_ for the help entry.
            .SyntaxID = SyntaxKeys.NetCommand_Parameter_
        End With


        '///////////////////////// Level 0 (SecondLevel) SubItem (Listview Index 1) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7). _
                    SubListviewItems.Item(2). _
        SubListviewItems.Item(3).SubListviewItems.Item(2). _
        SubListviewItems.Item(1)
            ' Help sits last, at index 1, in every ping node. It carries the "/?" switch
            ' instead of a typed value, so no InputControlType is set for it.
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            ' Double-clicking this entry runs it, which shows netsh's own help for the
            ' command.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            ' Flagged as the help entry, in addition to its separate colour.
            .IsHelpItem = True
            .SyntaxID = SyntaxKeys.Switch_
        End With
    End Function

End Module


''' <summary>
''' Same layout as the DHCP node, written to child 3 of the ping parent.
''' </summary>
Module Diagnostics_Ping_DNS

    ''' <summary>
    ''' Rebuilds the DNS ping node at child 3. The parent list must reach index 3, and the array
    ''' must be allocated before the With blocks fill slots 0 and 1. Calling again resets both
    ''' entries.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsPingDNSData() As Form1.MyListviewItemsStruct

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(3).SubListviewItems.Count = 2
        ' NOTE: Always Add 1 to the Current Number of SubItems. In this Instance 1 + 1 = 2.

        '' IMPORTANT ------
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        ' NOTE:  Always Add 1 to the number of total sub Items(Including SubLevel Items that Must also be dimed). In this instance 1 + 1 = 2


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Neither entry gets a child list, so this is the last level of the branch.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True


        ' -1 is outside slots 0 to 1, so nothing starts selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        '  First Level SubItems of Command-String
        ' NOTE:  Listview Index Starts with zero(0)


        NetCommandsVirtualListviewTree_.Item(7). _
        SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3). _
        SubListviewItems.ParentName = "Netsh Diagnostics Ping DNS"


        '///////////////////////// Level 0 SubItem (Listview Index 0) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
                  SubListviewItems.Item(3). _
        SubListviewItems.Item(0)
            ' Index matches the array slot and must be kept in step with it.
            .Index = 0
            .NameText = "Adapter"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = SyntaxKeys.NetCommand_Parameter_
        End With


        '///////////////////////// Level 0 (SecondLevel) SubItem (Listview Index 1) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(1)
            ' Help at slot 1, run on double-click with "/?".
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = SyntaxKeys.Switch_
        End With
    End Function

End Module

''' <summary>
''' Same layout as the DHCP node, written to child 4 of the ping parent.
''' </summary>
Module Diagnostics_Ping_Gateway

    ''' <summary>
    ''' Rebuilds the Gateway ping node at child 4. The parent list must reach index 4. Replacing
    ''' the array resets both entries on every call.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsPingGatewayData() As Form1.MyListviewItemsStruct

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(4).SubListviewItems.Count = 2
        ' NOTE: Always Add 1 to the Current Number of SubItems. In this Instance 1 + 1 = 2.

        '' IMPORTANT ------
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(4). _
        SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        ' NOTE:  Always Add 1 to the number of total sub Items(Including SubLevel Items that Must also be dimed). In this instance 1 + 1 = 2


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Leaf node: the entries below have no child lists.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True


        ' -1 is outside slots 0 to 1, so nothing starts selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        '  First Level SubItems of Command-String
        ' NOTE:  Listview Index Starts with zero(0)


        NetCommandsVirtualListviewTree_.Item(7). _
        SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4). _
        SubListviewItems.ParentName = "Netsh Diagnostics Ping Gateway"


        '///////////////////////// Level 0 SubItem (Listview Index 0) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
                  SubListviewItems.Item(4). _
        SubListviewItems.Item(0)
            ' Index matches the array slot and must be kept in step with it.
            .Index = 0
            .NameText = "Adapter"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = SyntaxKeys.NetCommand_Parameter_
        End With


        '///////////////////////// Level 0 (SecondLevel) SubItem (Listview Index 1) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(4). _
        SubListviewItems.Item(1)
            ' Help at slot 1, run on double-click with "/?".
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = SyntaxKeys.Switch_
        End With
    End Function
End Module

''' <summary>
''' Host node, child 0 of the ping parent. It differs from the others only in its target field.
''' </summary>
Module Diagnostics_Ping_Host

    ''' <summary>
    ''' Rebuilds the Host ping node at child 0. Replacing the array resets both entries on every
    ''' call, and it must happen before the With blocks fill slots 0 and 1.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsPingHostData() As Form1.MyListviewItemsStruct

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(0).SubListviewItems.Count = 2
        ' NOTE: Always Add 1 to the Current Number of SubItems. In this Instance 1 + 1 = 2.

        '' IMPORTANT ------
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(0). _
        SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        ' NOTE:  Always Add 1 to the number of total sub Items(Including SubLevel Items that Must also be dimed). In this instance 1 + 1 = 2


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Leaf node: the entries below have no child lists.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True


        ' -1 is outside slots 0 to 1, so nothing starts selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        '  First Level SubItems of Command-String
        ' NOTE:  Listview Index Starts with zero(0)


        NetCommandsVirtualListviewTree_.Item(7). _
        SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(0). _
        SubListviewItems.ParentName = "Netsh Diagnostics Ping Host"


        '///////////////////////// Level 0 SubItem (Listview Index 0) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
                  SubListviewItems.Item(0). _
        SubListviewItems.Item(0)
            ' Index matches the array slot and must be kept in step with it.
            .Index = 0
            .NameText = "HostName/IPAddr"
            ' Host is the only ping command here whose target is marked required. The others
            ' leave IsRequired unset.
            .IsRequired = True
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = SyntaxKeys.NetCommand_Parameter_
        End With


        '///////////////////////// Level 0 (SecondLevel) SubItem (Listview Index 1) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(0). _
        SubListviewItems.Item(1)
            ' Help at slot 1, run on double-click with "/?".
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = SyntaxKeys.Switch_
        End With
    End Function

End Module

''' <summary>
''' Same layout as the DHCP node, written to child 6 of the ping parent.
''' </summary>
Module Diagnostics_Ping_IP

    ''' <summary>
    ''' Rebuilds the IP ping node at child 6. The parent list must reach index 6. Replacing the
    ''' array resets both entries on every call.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsPingIPData() As Form1.MyListviewItemsStruct

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(6).SubListviewItems.Count = 2
        ' NOTE: Always Add 1 to the Current Number of SubItems. In this Instance 1 + 1 = 2.

        '' IMPORTANT ------
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(6). _
        SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        ' NOTE:  Always Add 1 to the number of total sub Items(Including SubLevel Items that Must also be dimed). In this instance 1 + 1 = 2


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Leaf node: the entries below have no child lists.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True


        ' -1 is outside slots 0 to 1, so nothing starts selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = -1
        '  First Level SubItems of Command-String
        ' NOTE:  Listview Index Starts with zero(0)


        NetCommandsVirtualListviewTree_.Item(7). _
        SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6). _
        SubListviewItems.ParentName = "Netsh Diagnostics Ping IP"


        '///////////////////////// Level 0 SubItem (Listview Index 0) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
                  SubListviewItems.Item(6). _
        SubListviewItems.Item(0)
            ' Index matches the array slot and must be kept in step with it.
            .Index = 0
            .NameText = "Adapter"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = SyntaxKeys.NetCommand_Parameter_
        End With


        '///////////////////////// Level 0 (SecondLevel) SubItem (Listview Index 1) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(6). _
        SubListviewItems.Item(1)
            ' Help at slot 1, run on double-click with "/?".
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = SyntaxKeys.Switch_
        End With
    End Function
End Module

''' <summary>
''' IPHost node, child 7 of the ping parent. Its target field is named Node instead of Adapter.
''' </summary>
Module Diagnostics_Ping_IPHost

    ''' <summary>
    ''' Rebuilds the IPHost ping node at child 7. The parent list must reach index 7. Replacing
    ''' the array resets both entries on every call.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsPingIPHostData() As Form1.MyListviewItemsStruct

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(7).SubListviewItems.Count = 2
        ' NOTE: Always Add 1 to the Current Number of SubItems. In this Instance 1 + 1 = 2.

        '' IMPORTANT ------
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(7). _
        SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        ' NOTE:  Always Add 1 to the number of total sub Items(Including SubLevel Items that Must also be dimed). In this instance 1 + 1 = 2


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(7).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Leaf node: the entries below have no child lists.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(7).SubListviewItems.IsEndOfBranch = True


        ' -1 is outside slots 0 to 1, so nothing starts selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(7).SubListviewItems.CurrentlySelectedItem = -1
        '  First Level SubItems of Command-String
        ' NOTE:  Listview Index Starts with zero(0)


        NetCommandsVirtualListviewTree_.Item(7). _
        SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7). _
        SubListviewItems.ParentName = "Netsh Diagnostics Ping IPHost"


        '///////////////////////// Level 0 SubItem (Listview Index 0) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
                  SubListviewItems.Item(7). _
        SubListviewItems.Item(0)
            ' Index matches the array slot and must be kept in step with it.
            .Index = 0
            .NameText = "Node"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = SyntaxKeys.NetCommand_Parameter_
        End With


        '///////////////////////// Level 0 (SecondLevel) SubItem (Listview Index 1) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(7). _
        SubListviewItems.Item(1)
            ' Help at slot 1, run on double-click with "/?".
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = SyntaxKeys.Switch_
        End With
    End Function
End Module

''' <summary>
''' Wins node, child 11 of the ping parent, the highest index used by these modules. The parent
''' list needs at least 12 slots.
''' </summary>
Module Diagnostics_Ping_Wins

    ''' <summary>
    ''' Rebuilds the Wins ping node at child 11. Replacing the array resets both entries on
    ''' every call, and it must happen before the With blocks fill slots 0 and 1.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsPingWinsData() As Form1.MyListviewItemsStruct

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(11).SubListviewItems.Count = 2
        ' NOTE: Always Add 1 to the Current Number of SubItems. In this Instance 1 + 1 = 2.

        '' IMPORTANT ------
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2). _
        SubListviewItems.Item(3). _
        SubListviewItems.Item(11). _
        SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        ' NOTE:  Always Add 1 to the number of total sub Items(Including SubLevel Items that Must also be dimed). In this instance 1 + 1 = 2


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(11).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Leaf node: the entries below have no child lists.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
            SubListviewItems.Item(11).SubListviewItems.IsEndOfBranch = True


        ' -1 is outside slots 0 to 1, so nothing starts selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(11).SubListviewItems.CurrentlySelectedItem = -1
        '  First Level SubItems of Command-String
        ' NOTE:  Listview Index Starts with zero(0)


        NetCommandsVirtualListviewTree_.Item(7). _
        SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11). _
        SubListviewItems.ParentName = "Netsh Diagnostics Ping Wins"


        '///////////////////////// Level 0 SubItem (Listview Index 0) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
                  SubListviewItems.Item(11). _
        SubListviewItems.Item(0)
            ' Index matches the array slot and must be kept in step with it.
            .Index = 0
            ' Named Node, as in the IPHost node, and left optional.
            .NameText = "Node"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = SyntaxKeys.NetCommand_Parameter_
        End With


        '///////////////////////// Level 0 (SecondLevel) SubItem (Listview Index 1) Data ///////////////////////
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3). _
        SubListviewItems.Item(11). _
        SubListviewItems.Item(1)
            ' Help at slot 1, run on double-click with "/?".
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = SyntaxKeys.Switch_
        End With
    End Function

End Module
