''' <summary>
''' Builds the ten show subcommands for IPSec dynamic mode in a local list, filling each entry's
''' children through a per-subcommand initializer. It then stores the finished list into the Show
''' slot of the dynamic-mode level in NetCommandsVirtualListviewTree_. Because it writes to the tree
''' itself, its caller ignores the return value. It must run after the caller has allocated that
''' level's five-entry array, or the slot it writes to would be replaced.
''' </summary>
Module IPSecurity_Dynamic_Show
    Public Function InitializeNetshIPSecurityDynamicShowData() As Form1.MyListviewItemsStruct
        Dim showData As New Form1.MyListviewItemsStruct
        With showData
            ' Bound 9 gives ten slots, 0 to 9, matching Count 10; each entry's Index equals its
            ' slot.
            .Item = New Form1.MyListviewItemStruct(9) {}
            .Count = 10
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Dynamic Show"

            '///////////////////////////////////////////////////////////////////////////////////////////////////
            .Item(0).NameText = "All"
            .Item(0).Switch = "all"
            ' Every show entry shares syntax group 6, one above the 5 used by the dynamic-mode
            ' commands above them.
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            ' Six of the ten entries run on double-click: All, Config, MMSAS, QMSAS, Rule and
            ' Statistics; MMFilter, MMPolicy, QMFilter and QMPolicy leave the flag unset.
            .Item(0).ExecuteOnDBLClick = True
            ' Each child list is built while the parent list is still local, so all ten exist
            ' before the parent reaches the tree.
            .Item(0).SubListviewItems = IPSecurity_Dynamic_Show_All.InitializeNetshIPSecurityDynamicShowAllData
            '-------------------------------------------

            .Item(1).NameText = "Config"
            .Item(1).Switch = "config"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).SubListviewItems = IPSecurity_Dynamic_Show_Config.InitializeNetshIPSecurityDynamicShowConfigData
            '-------------------------------------------

            .Item(2).NameText = "MMFilter"
            .Item(2).Switch = "mmfilter"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2
            .Item(2).SubListviewItems = IPSecurity_Dynamic_Show_MMFilter.InitializeNetshIPSecurityDynamicShowMMFilterData
            '-------------------------------------------

            .Item(3).NameText = "MMPolicy"
            .Item(3).Switch = "mmpolicy"
            .Item(3).SyntaxID = 6
            .Item(3).Index = 3
            .Item(3).SubListviewItems = IPSecurity_Dynamic_Show_MMPolicy.InitializeNetshIPSecurityDynamicShowMMPolicyData
            '-------------------------------------------

            .Item(4).NameText = "MMSAS"
            .Item(4).Switch = "mmsas"
            .Item(4).SyntaxID = 6
            .Item(4).Index = 4
            .Item(4).ExecuteOnDBLClick = True
            .Item(4).SubListviewItems = IPSecurity_Dynamic_Show_MMSAS.InitializeNetshIPSecurityDynamicShowMMSASData
            '-------------------------------------------

            .Item(5).NameText = "QMFilter"
            .Item(5).Switch = "qmfilter"
            .Item(5).SyntaxID = 6
            .Item(5).Index = 5
            .Item(5).SubListviewItems = IPSecurity_Dynamic_Show_QMFilter.InitializeNetshIPSecurityDynamicShowQMFilterData
            '-------------------------------------------

            .Item(6).NameText = "QMPolicy"
            .Item(6).Switch = "qmpolicy"
            .Item(6).SyntaxID = 6
            .Item(6).Index = 6
            .Item(6).SubListviewItems = IPSecurity_Dynamic_Show_QMPolicy.InitializeNetshIPSecurityDynamicShowQMPolicyData
            '-------------------------------------------

            .Item(7).NameText = "QMSAS"
            .Item(7).Switch = "qmsas"
            .Item(7).SyntaxID = 6
            .Item(7).Index = 7
            .Item(7).ExecuteOnDBLClick = True
            .Item(7).SubListviewItems = IPSecurity_Dynamic_Show_QMSAS.InitializeNetshIPSecurityDynamicShowQMSASData
            '-------------------------------------------

            .Item(8).NameText = "Rule"
            .Item(8).Switch = "rule"
            .Item(8).SyntaxID = 6
            .Item(8).Index = 8
            .Item(8).ExecuteOnDBLClick = True
            .Item(8).SubListviewItems = IPSecurity_Dynamic_Show_Rule.InitializeNetshIPSecurityDynamicShowRuleData
            '-------------------------------------------

            .Item(9).NameText = "Statistics"
            ' Label and switch differ here: the entry shows as Statistics but passes "stats".
            .Item(9).Switch = "stats"
            .Item(9).SyntaxID = 6
            .Item(9).Index = 9
            .Item(9).ExecuteOnDBLClick = True
            .Item(9).SubListviewItems = IPSecurity_Dynamic_Show_Stats.InitializeNetshIPSecurityDynamicShowStatsData
        End With
        ' The path ends at Item(4), the Show entry labelled by the dynamic-mode initializer;
        ' assigning the whole list replaces whatever that slot held.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems = showData
    End Function
End Module
