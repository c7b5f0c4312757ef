' Builds the six-entry command list under the MScope node of NetCommandsVirtualListviewTree_, then
' hands each entry to its own initializer, which fills that entry's sub-list. The array for the
' list is allocated first, along with the list-level fields, because every later assignment and
' every initializer call writes into elements of that array. Each entry gets its NameText, Switch,
' SyntaxID and Index before its initializer is called. The Show entry at slot 5 is the one whose
' nine children InitializeNetshDHCPServerMScopeShowData fills.
Option Compare Text

''' <summary>
''' Fills the MScope command list at tree path 7 &gt; 1 &gt; 2 &gt; 6 under
''' NetCommandsVirtualListviewTree_. Each command's own sub-list is then built by its initializer.
''' </summary>
Module DHCP_Server_MScope

 Public Function InitializeNetshDHCPServerMScopeData() As Form1.MyListviewItemsStruct

 ' A VB array bound is the upper index, so (5) gives six slots, 0 through 5. The Count of 6 on the
 ' next line must equal that length, so adding a command means raising both the bound and Count.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item = New Form1.MyListviewItemStruct(5) {}
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Count = 6
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = True
 ' -1 marks no selection, since valid positions run from 0 to Count-1, which is 0 to 5 here.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.CurrentlySelectedItem = -1
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.ParentName = "Netsh DHCP Server MScope"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(0).NameText = "Add"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(0).Switch = "add"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(0).SyntaxID = 6
 ' Index repeats the slot position, and every entry in this list keeps Index equal to its array
 ' slot, 0 through 5.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(0).Index = 0

 ' This call comes only after the Add entry's fields are set because the initializer writes into
 ' Item(0).SubListviewItems of the array allocated above. Assigning a new array to this list after
 ' the call would replace the element and drop what the initializer built.
 Call InitializeNetshDHCPServerMScopeAddData()

 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(1).NameText = "Delete"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(1).Switch = "delete"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(1).SyntaxID = 6
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(1).Index = 1

 Call InitializeNetshDHCPServerMScopedeleteData()

 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(2).NameText = "Dump"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(2).Switch = "dump"
 ' Dump takes SyntaxID 7, while the other five commands here use 6. It is also the only entry in
 ' this list that sets ExecuteOnDBLClick.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(2).SyntaxID = 7
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(2).Index = 2
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(2).ExecuteOnDBLClick = True

 Call InitializeNetshDHCPServerMScopeDumpData()

 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(3).NameText = "Initiate"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(3).Switch = "initiate"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(3).SyntaxID = 6
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(3).Index = 3
  ' The pattern repeats for each entry: its fields first, then its initializer, which reaches the
  ' entry through the same Item(6).SubListviewItems chain.
  Call InitializeNetshDHCPServerMScopeInitiateData()

 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(4).NameText = "Set"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(4).Switch = "set"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(4).SyntaxID = 6
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(4).Index = 4

 Call InitializeNetshDHCPServerMScopeSetData()

 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).NameText = "Show"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).Switch = "show"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).SyntaxID = 6
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(6).SubListviewItems.Item(5).Index = 5

 ' The Show initializer runs last and fills Item(5).SubListviewItems with nine leaf entries. Each
 ' initializer is invoked with Call, so its return value is discarded; the work is done directly
 ' on the shared tree.
 Call InitializeNetshDHCPServerMScopeShowData()


End Function

End Module
