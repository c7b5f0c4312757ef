' Fills the "Netsh IPv6 Show" level of the shared command tree in place, at the node reached
' through NetCommandsVirtualListviewTree_ indices 7, 3, 4 and 9, with fourteen entries, one for
' each show target such as address, routes or state. Each entry gets a display label, a switch
' word, syntax group 6, its own slot number as Index and a double-click flag. Eleven entries then
' call their own initializer, and three are marked IsLeaf instead. The child array has to be
' allocated before any entry is written, and each initializer call comes only after its entry's
' fields are set. Option Compare Text makes string comparisons in this module case-insensitive.
Option Compare Text
Option Explicit On
''' <summary>
''' As a Module, its single function needs no instance and reaches NetCommandsVirtualListviewTree_
''' unqualified.
''' </summary>
Module IPv6_IPv6_Show
    ''' <summary>
    ''' Its work is done through side effects on NetCommandsVirtualListviewTree_. Every level on the
    ''' path must already hold enough entries for the subscript used, or the first statement fails:
    ''' at least 8 at the root for Item(7), 4 for Item(3), 5 for Item(4) and 10 for Item(9).
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6ShowData() As Form1.MyListviewItemsStruct
        ' The 13 in MyListviewItemStruct(13) is the upper bound, not the length, so this creates
        ' 14 slots numbered 0 to 13. Assigning it replaces whatever array this node held before,
        ' so running the function again discards the entries stored earlier.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item = New Form1.MyListviewItemStruct(13) {}
        ' Count is stored apart from the array and is set to match its length of 14. Adding an
        ' entry means raising both the bound on the line above and this count together.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Count = 14
        ' This level sets True, while the ISATAP Dump, Set Router and Set State levels in this
        ' document all set False.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the valid slot range 0 to 13, so no entry starts out selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.ParentName = "Netsh IPv6 Show"

        ' First Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).NameText = "Address"
        ' Switch holds the command word and can differ from the label, as BindingCacheEnt and
        ' bindingcacheentries or DestCache and destinationcache show. Renaming a label therefore
        ' leaves the command word unchanged.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).Switch = "address"
        ' Every entry at this level uses syntax group 6, whereas the ISATAP entries in this
        ' document use values 7 through 10.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SyntaxID = 6
        ' Index repeats the slot position, from 0 here up to 13 for State. Moving an entry means
        ' changing both the Item subscript and this value so that they stay equal.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).Index = 0
        ' ExecuteOnDBLClick is set on all fourteen entries at this level, the leaves included.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        ' This runs only after entry 0's fields are set. Its returned structure is discarded, so
        ' only the call's side effects matter here.
        InitializeNetshInterfaceIPv6IPv6ShowAddressData()

        ' Second Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(1).NameText = "BindingCacheEnt"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(1).Switch = "bindingcacheentries"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(1).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(1).Index = 1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(1).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        ' IsLeaf is set on bindingcacheentries, and no initializer call follows it, unlike its
        ' neighbours Address and DestCache.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(1).IsLeaf = True

        ' Third Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).NameText = "DestCache"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).Switch = "destinationcache"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).Index = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(2).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        ' The initializer calls run in slot order, 0 and then 2 through 11. Slots 1, 12 and 13 are
        ' the only ones with no call.
        InitializeNetshInterfaceIPv6IPv6ShowDestinationCacheData()

        ' Fourth Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).NameText = "DNS"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).Switch = "dns"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).Index = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(3).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        InitializeNetshInterfaceIPv6IPv6ShowDNSData()

        ' Fifth Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).NameText = "Global"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).Switch = "global"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).Index = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        InitializeNetshInterfaceIPv6IPv6ShowGlobalData()
        ' Sixth Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).NameText = "Interface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).Switch = "interface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).Index = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(5).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        InitializeNetshInterfaceIPv6IPv6ShowInterfaceData()

        ' Seventh Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).NameText = "Joins"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).Switch = "joins"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).Index = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(6).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        InitializeNetshInterfaceIPv6IPv6ShowJoinsData()

        ' Eighth Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).NameText = "Mobility"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).Switch = "mobility"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).Index = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(7).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        InitializeNetshInterfaceIPv6IPv6ShowMobilityData()

        ' Nineth Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).NameText = "Neighbors"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).Switch = "neighbors"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).Index = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(8).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        InitializeNetshInterfaceIPv6IPv6ShowNeighborsData()

        ' Tenth Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(9).NameText = "PrefixPolicy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(9).Switch = "prefixpolicy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(9).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(9).Index = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(9).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        ' PrefixPolicy's switch is its label lowercased, as for every entry here except
        ' BindingCacheEnt and DestCache.
        InitializeNetshInterfaceIPv6IPv6ShowPrefixPolicyData()

        ' Eleventh Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(10).NameText = "Privacy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(10).Switch = "privacy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(10).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(10).Index = 10
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(10).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        InitializeNetshInterfaceIPv6IPv6ShowPrivacyData()

        ' Twelveth Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(11).NameText = "Routes"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(11).Switch = "routes"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(11).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(11).Index = 11
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(11).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        ' Routes is the last entry in this level followed by an initializer call; the two slots
        ' after it are leaves.
        InitializeNetshInterfaceIPv6IPv6ShowRoutesData()

        ' Thirteenth Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(12).NameText = "SitePrefixes"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(12).Switch = "siteprefixes"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(12).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(12).Index = 12
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(12).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        ' SitePrefixes, like BindingCacheEnt, is marked IsLeaf and gets no initializer call.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(12).IsLeaf = True

        ' Fourteenth Subitem
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(13).NameText = "State"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(13).Switch = "state"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(13).SyntaxID = 6
        ' Index 13 is the highest subscript the array allocated at the top allows. A fifteenth
        ' entry would need the bound raised to 14 and Count raised to 15 first, or writing
        ' Item(14) fails.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(13).Index = 13
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(13).ExecuteOnDBLClick = True ' The Help For this sub item will popup
        ' This third leaf completes the level at 14 entries: 11 followed by an initializer call
        ' and 3 marked IsLeaf.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(13).IsLeaf = True
    End Function
End Module
