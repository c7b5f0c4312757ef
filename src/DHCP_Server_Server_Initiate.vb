' Fills slot 5 (Item(7), Item(1), Item(2), Item(5) of NetCommandsVirtualListviewTree_) with two
' entries, Authorization and Reconcile, and no Help entry. This node is set up unlike its sibling
' nodes in this document. It marks ExtractDataOfSelectedItemOnly True and IsEndOfBranch False, and
' both entries are IsLeaf items with a word switch instead of input fields.
Option Compare Text

Module DHCP_Server_Server_Initiate

    Public Function InitializeNetshDHCPServerServerInitiateData() As Form1.MyListviewItemsStruct

        ' Two entries, so the ReDim bound is 0 To 1.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.Item(0 To 1)
        ' True here, where every other node in this document sets False.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' False here, where every other node in this document sets True.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.IsEndOfBranch = False
        ' -1 lies outside slots 0 and 1, so nothing is selected at first.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.ParentName = "Netsh DHCP Server Initiate"

        'Authorization
        Dim AuthorizationSetting As New Form1.MyListviewItemStruct
        With AuthorizationSetting
            .Index = 0
            .NameText = "Authorization"
            ' This entry sets no InputControlType or PermanentBgColor; its only value is the auth
            ' switch word.
            .Switch = "auth"
            .ExecuteOnDBLClick = True
            .IsLeaf = True
            .SyntaxID = 5
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.Item(0) = AuthorizationSetting
        End With

        'Reconcile
        Dim ReconcileSetting As New Form1.MyListviewItemStruct
        With ReconcileSetting
            .Index = 1
            .NameText = "Reconcile"
            .Switch = "reconcile"
            .IsLeaf = True
            .ExecuteOnDBLClick = True
            .SyntaxID = 6
            ' Reconcile mirrors Authorization except for its name, switch and SyntaxID.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.Item(1) = ReconcileSetting
        End With

    End Function

End Module
