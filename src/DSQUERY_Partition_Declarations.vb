' Fills one leaf of the shared ADCommandsVirtualListviewTree_ global, the node reached through
' Item(1), Item(4) and Item(8) and named "DSQUERY Partition", with twelve switch descriptors for a
' command line. It sets the header fields first, then ReDim allocates the item array and each With
' block fills one slot, so the header Count and the array bound must change together. Each item's
' Index equals its array slot, and SyntaxID runs from 3 to 14 in the same order. ReDim runs
' without Preserve, so calling this again rebuilds the node's items from scratch.
Option Compare Text
Option Strict Off
Option Explicit On 

Module DSQUERY_Partition_Declarations
    Public Function InitializeDSQUERYPartition() As Form1.MyListviewItemsStruct
        ' Count is 12 while the ReDim below uses upper bound 11; VB array bounds are inclusive, so
        ' 0 to 11 gives exactly 12 slots. Adding an item means raising both numbers and adding a
        ' With block for the new slot.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Count = 12
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside the 0 to 11 index range, so the list starts with no item selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.ParentName = "DSQUERY Partition"
        ' Without Preserve, any items left from an earlier call are cleared before the blocks
        ' below refill slots 0 through 11.
        ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(11)
        
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(0)
            .NameText = "OutputFormat"
            .Switch = "-o"
            .Index = 0 ' ItemIndex
            .InputControlType = 4
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
            
            ' Upper bound 1 yields entries 0 and 1, matching Count = 2; each entry pairs display
            ' text in NameText with the value text "dn" or "rdn" in Switch.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            
            .ComboBoxItems.Item(0).NameText = "Distinguished Name"
            .ComboBoxItems.Item(0).Switch = "dn"
            
            .ComboBoxItems.Item(1).NameText = "Relative Distinguished Name"
            .ComboBoxItems.Item(1).Switch = "rdn"
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(1)
            .NameText = "PartitionFilter"
            .Switch = "-part"
            .Index = 1 ' ItemIndex
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 4
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(2)
            .NameText = "Description"
            .Switch = "-desc"
            .Index = 2 ' ItemIndex
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 5
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(3)
            .NameText = "Server"
            .Switch = "-s"
            .Index = 3 ' ItemIndex
            .InputControlType = 1
            ' Server and Domain each name the other's switch in ExclusiveList, "-d-" here and
            ' "-s-" on Domain, with the switch wrapped in dashes; both share group 2's colour with
            ' the credential items that follow.
            .ExclusiveList = "-d-"
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 6
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(4)
            .NameText = "Domain"
            .Switch = "-d"
            .Index = 4 ' ItemIndex
            .InputControlType = 1 '  adComboBox = 1 : adCheckBox = 2
            .ExclusiveList = "-s-"
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 7
        End With
        
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(5)
            .NameText = "RemoteUserName"
            .Switch = "-u"
            .Index = 5 ' ItemIndex
            .InputControlType = 1 '  adComboBox = 1 : adCheckBox = 2
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 8
        End With
        
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6)
            .NameText = "RemotePassword"
            .Switch = "-p"
            .Index = 6 ' ItemIndex
            .InputControlType = 1 '  adComboBox = 1 : adCheckBox = 2
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 9
        End With
        
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(7)
            .NameText = "QuietMode"
            .Switch = "-q"
            .Index = 7 ' ItemIndex
            ' The checkbox items (type 2, per the comment) set no QuoteIfSpace, unlike the
            ' text-entry items around them; QuietMode and UseRecursion/Referrals share group 3's
            ' colour.
            .InputControlType = 2 '  adComboBox = 1 : adCheckBox = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 10
        End With
        
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(8)
            .NameText = "UseRecursion/Referrals"
            .Switch = "-r"
            .Index = 8 ' ItemIndex
            .InputControlType = 2 '  adComboBox = 1 : adCheckBox = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 11
        End With
        
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(9)
            .NameText = "ResultLimit"
            .Switch = "-limit"
            .Index = 9 ' ItemIndex
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 12
        End With
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(10)
            .NameText = "Input/OutputFormat"
            ' The switch is left empty and ForceTextValueAsSwitch is set, so the only switch text
            ' this item carries is in its three combo entries.
            .Switch = ""
            .Index = 10 ' ItemIndex
            .InputControlType = 4
            .ForceTextValueAsSwitch = True
            .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            .SyntaxID = 13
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
    
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(11)
            ' The last slot, 11, holds the help entry; it sets no InputControlType or
            ' QuoteIfSpace, only the double-click and help flags and its own help colour.
            .NameText = "Help"
            .Switch = "/?"
            .Index = 11 ' ItemIndex
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 14
        End With
    End Function

End Module
