' Fills the sibling leaf of the shared ADCommandsVirtualListviewTree_, reached through Item(1),
' Item(4) and Item(7) and named "DSQUERY Quota", with fifteen switch descriptors in the same
' layout as the partition list beside it at slot 8. It sets the header fields, ReDim allocates
' slots 0 to 14, and each With block fills one slot whose Index equals its position, while
' SyntaxID climbs from 3 to 17. Compared with the partition list, it adds a leading StartNode
' value, AccountName, QuotaLimit and a UseGlobalCatalog checkbox. Because of these additions, the
' shared items sit in later slots, so their Index and SyntaxID differ between the two lists. ReDim
' runs without Preserve, so calling this again replaces the node's items.
Option Compare Text
Option Strict Off
Option Explicit On 

Module DSQUERY_Quota_Declarations
    Public Function InitializeDSQUERYQuota() As Form1.MyListviewItemsStruct
        ' Count 15 pairs with the ReDim upper bound 14 below, since 0 to 14 is inclusive. Both
        ' must move together when an item is added or removed, along with the Index of every later
        ' item.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Count = 15
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside 0 to 14, so no item starts selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.ParentName = "DSQUERY Quota"
        ' Without Preserve, any earlier contents of the node are cleared before the blocks below
        ' refill each slot.
        ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(14)
        
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(0)
            ' This is the only item in the list with no Switch assigned. It uses control type 5,
            ' offers a single predefined entry whose value text is "domainroot", and occupies slot
            ' 0 ahead of every switched item.
            .NameText = "StartNode"
            .Index = 0 ' ItemIndex
            .InputControlType = 5
            ' Upper bound 0 allocates exactly one entry, matching Count = 1.
            ReDim .ComboBoxItems.Item(0)
            .ComboBoxItems.Count = 1
            .ComboBoxItems.Item(0).NameText = "Domain root"
            .ComboBoxItems.Item(0).Switch = "domainroot"
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(1)
            .NameText = "OutputFormat"
            .Switch = "-o"
            .Index = 1 ' ItemIndex
            .InputControlType = 4
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
            ' Two entries, 0 and 1, match Count = 2; the display text differs from the "dn" or
            ' "rdn" value kept in Switch.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Distinguished Name"
            .ComboBoxItems.Item(0).Switch = "dn"
            .ComboBoxItems.Item(1).NameText = "Relative Distinguished Name"
            .ComboBoxItems.Item(1).Switch = "rdn"
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(2)
            ' AccountName and QuotaLimit are text-entry items (type 1) that set QuoteIfSpace and
            ' share group 1's colour with the items before them.
            .NameText = "AccountName"
            .Switch = "-acct"
            .Index = 2 ' ItemIndex
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 5
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(3)
            .NameText = "QuotaLimit"
            .Switch = "-qlimit"
            .Index = 3 ' ItemIndex
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 6
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(4)
            .NameText = "Description"
            .Switch = "-desc"
            .Index = 4 ' ItemIndex
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(5)
            .NameText = "Server"
            .Switch = "-s"
            .Index = 5 ' ItemIndex
            .InputControlType = 1
            ' "-d-" here and "-s-" on the next item make Server and Domain name each other's
            ' switch, each wrapped in dashes.
            .ExclusiveList = "-d-"
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 8
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(6)
            .NameText = "Domain"
            .Switch = "-d"
            .Index = 6 ' ItemIndex
            .InputControlType = 1
            .ExclusiveList = "-s-"
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 9
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(7)
            .NameText = "RemoteUserName"
            .Switch = "-u"
            .Index = 7 ' ItemIndex
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 10
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(8)
            .NameText = "RemotePassword"
            .Switch = "-p"
            .Index = 8 ' ItemIndex
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 11
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(9)
            .NameText = "QuietMode"
            .Switch = "-q"
            .Index = 9 ' ItemIndex
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 12
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(10)
            .NameText = "UseRecursion/Referrals"
            .Switch = "-r"
            .Index = 10 ' ItemIndex
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 13
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(11)
            ' This third checkbox in group 3 has no counterpart in the partition list; like the
            ' other type 2 items, it sets no QuoteIfSpace.
            .NameText = "UseGlobalCatalog"
            .Switch = "-gc"
            .Index = 11 ' ItemIndex
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 14
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(12)
            .NameText = "ResultLimit"
            .Switch = "-limit"
            .Index = 12 ' ItemIndex
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 15
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(13)
            .NameText = "Input/OutputFormat"
            ' An empty Switch with ForceTextValueAsSwitch set leaves the three combo entries,
            ' "-uc", "-uco" and "-uci", as the only switch text on this item.
            .Switch = ""
            .Index = 13 ' ItemIndex
            .InputControlType = 4
            .ForceTextValueAsSwitch = True
            .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            .SyntaxID = 16
            ' Upper bound 2 gives three entries, matching Count = 3.
            ReDim .ComboBoxItems.Item(2)
            .ComboBoxItems.Count = 3
            
            .ComboBoxItems.Item(0).NameText = "UC"
            .ComboBoxItems.Item(0).Switch = "-uc"
            
            .ComboBoxItems.Item(1).NameText = "UCO"
            .ComboBoxItems.Item(1).Switch = "-uco"
            
            .ComboBoxItems.Item(2).NameText = "UCI"
            .ComboBoxItems.Item(2).Switch = "-uci"
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(14)
            ' The help entry takes the last slot, 14, and sets no InputControlType; it carries
            ' only the double-click and help flags and its own help colour.
            .NameText = "Help"
            .Switch = "/?"
            .Index = 14 ' ItemIndex
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 17
        End With
    End Function

End Module
