' Fills the nine-entry sub-list of the Show command, the entry that
' InitializeNetshDHCPServerMScopeData places at slot 5 of the MScope list and then passes to this
' function. All writes go through the shared NetCommandsVirtualListviewTree_, using the same chain
' of Item and SubListviewItems as the caller. That means the caller's MScope array, and its slot
' 5, must already exist when this runs. Every entry is marked IsLeaf and ExecuteOnDBLClick and
' given SyntaxID 7, and no further initializer is called, so the tree goes no deeper below this
' list. Each call assigns a fresh array, which resets the list.
Option Compare Text

Module DHCP_Server_MScope_Show

 Public Function InitializeNetshDHCPServerMScopeShowData() As Form1.MyListviewItemsStruct
 ' (8) is the upper bound, so this makes nine slots, 0 to 8, which matches the Count of 9 set
 ' next. The bound and Count must change together whenever an entry is added or removed.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems.Item = New Form1.MyListviewItemStruct(8) {}
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems.Count = 9
 ' This flag is True here, as it is in the MScope command list that holds this one. The
 ' ExcludeRange parameter list in DHCP_Server_Scope_Add_ExcludeRange sets it to False.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          ExtractDataOfSelectedItemOnly = True
 ' -1 means nothing is selected. Valid selections in this list are 0 through 8.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          CurrentlySelectedItem = -1
 ' ParentName extends the caller's label "Netsh DHCP Server MScope" with the name of the Show
 ' command that owns this list.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          ParentName = "Netsh DHCP Server MScope Show"
 ' Each entry sets the same six fields: NameText, Switch, SyntaxID, Index, IsLeaf and
 ' ExecuteOnDBLClick. The order within an entry varies, since entry 0 sets ExecuteOnDBLClick
 ' before IsLeaf and the others set it after.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(0).NameText = "Clients"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(0).Switch = "clients"
 ' SyntaxID 7 is a fixed value shared by all nine entries here and by the Dump command in the
 ' parent list. It is assigned, not computed.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(0).SyntaxID = 7
 ' Index equals the slot position here and in every entry below, running from 0 to 8.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(0).Index = 0
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(0).ExecuteOnDBLClick = True
 ' IsLeaf is set because nothing builds a sub-list for this entry. An entry that needs children
 ' would require its own initializer call, like those in the MScope list.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(0).IsLeaf = True

 ' Here ExcludeRange is only a Show option with no children. It is unrelated to the Scope Add
 ' ExcludeRange list, which is built with input entries in its own file.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(1).NameText = "ExcludeRange"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(1).Switch = "excluderange"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(1).SyntaxID = 7
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(1).Index = 1
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(1).IsLeaf = True
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(1).ExecuteOnDBLClick = True

 ' This is slot 2 of the nine. Writing to Item(9) would throw IndexOutOfRangeException, because
 ' the array allocated above stops at index 8.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(2).NameText = "IPRange"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(2).Switch = "iprange"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(2).SyntaxID = 7
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(2).Index = 2
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(2).IsLeaf = True
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(2).ExecuteOnDBLClick = True

 ' NameText and Switch are separate fields. Here they differ only in case, with "Lease" for
 ' display and "lease" as the switch text.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(3).NameText = "Lease"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(3).Switch = "lease"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(3).SyntaxID = 7
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(3).Index = 3
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(3).IsLeaf = True
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(3).ExecuteOnDBLClick = True

 ' MIBInfo follows the same split, with a mixed-case NameText and an all-lower-case Switch.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(4).NameText = "MIBInfo"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(4).Switch = "mibinfo"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(4).SyntaxID = 7
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(4).Index = 4
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(4).IsLeaf = True
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(4).ExecuteOnDBLClick = True

 ' This entry is a Show option named MScope, sitting one list below the MScope node itself. Its
 ' ParentName context is the Show list, not the MScope command list.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(5).NameText = "MScope"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(5).Switch = "mscope"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(5).SyntaxID = 7
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(5).Index = 5
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(5).IsLeaf = True
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(5).ExecuteOnDBLClick = True

 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(6).NameText = "ScopeLife"
 ' The Switch "scopeLife" keeps its mixed case as written. Option Compare Text only changes how
 ' this file compares strings, not the text stored in Switch.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(6).Switch = "scopeLife"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(6).SyntaxID = 7
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(6).Index = 6
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(6).IsLeaf = True
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(6).ExecuteOnDBLClick = True

 ' This is slot 7 of 0 to 8, and the next entry fills the last slot. Adding another Show option
 ' therefore needs a larger array bound and a larger Count.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(7).NameText = "State"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(7).Switch = "state"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(7).SyntaxID = 7
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(7).Index = 7
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(7).IsLeaf = True
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(7).ExecuteOnDBLClick = True

 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(8).NameText = "TimeToLive"
 ' The Switch "ttl" differs from the NameText "TimeToLive", which shows that the switch text is
 ' set independently of the displayed name rather than derived from it.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(8).Switch = "ttl"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(8).SyntaxID = 7
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(8).Index = 8
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(8).IsLeaf = True
 ' This is the final assignment. Once slot 8 is set, all nine entries are complete, and none of
 ' them calls a further initializer.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SubListviewItems. _
          Item(8).ExecuteOnDBLClick = True


End Function

End Module
