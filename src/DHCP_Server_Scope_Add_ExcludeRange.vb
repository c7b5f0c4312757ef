' Builds the three-entry list for the ExcludeRange option under Scope Add, reached through
' Item(7), Item(0), Item(0) from the same parent node that holds the MScope list at Item(6).
' Unlike the command lists in the MScope files, its first two entries are required text-box inputs
' rather than commands, and the third is a help entry. The list-level settings mark it as the end
' of its branch. Every entry assignment writes into the array allocated near the top, so that
' allocation must come before them, and each call resets all three entries.
Option Compare Text

Module DHCP_Server_Scope_Add_ExcludeRange

 Public Function InitializeNetshDHCPServerScopeAddExcludeRangeData() As Form1.MyListviewItemsStruct

 ' Count is set before the array is allocated, the reverse of the order used in the MScope files.
 ' It must still equal the array length, which is three slots from upper bound 2.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Count = 3
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
 ' This flag is False here, while both command lists in the MScope files set it to True.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
 ' IsEndOfBranch is set on this whole list. The Show list is not marked this way and instead flags
 ' each of its entries with IsLeaf.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.ParentName = _
  "Netsh DHCP Server Scope Add ExcludeRange"

 ' Slot 0. Index matches the slot position here, as it does in slots 1 and 2 below.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "StartIPAddress"
 ' The two text-box entries have no Switch set, unlike the Help entry in slot 2.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
 ' Both address entries are IsRequired, and the Help entry is not.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(0).IsRequired = True
 ' QuoteIfSpace is set on the two input entries and not on Help.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(0).QuoteIfSpace = True
 ' The two inputs share one colour value, globalItemGroup_1_BackgroundColoR_, while Help gets
 ' globalHelpItemBackgroundColor_.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(0).PermanentBgColor = _
  globalItemGroup_1_BackgroundColoR_
 ' SyntaxIDs 8, 9 and 10 differ per entry in this list. In the Show list, by contrast, all nine
 ' entries share 7.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 8

 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "EndIPAddress"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.TextBox
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(1).IsRequired = True
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(1).QuoteIfSpace = True
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(1).PermanentBgColor = _
  globalItemGroup_1_BackgroundColoR_
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 9

 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(2).Index = 2
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(2).NameText = "Help"
 ' Help is the only entry in this list with a Switch, "/?". It is also the only one with
 ' ExecuteOnDBLClick and IsHelpItem set.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(2).Switch = "/?"
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(2).ExecuteOnDBLClick = True

 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(2).PermanentBgColor = _
  globalHelpItemBackgroundColor_
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(2).IsHelpItem = True
 ' This is the last slot, at upper bound 2. Adding another parameter would need the array bound
 ' raised to 3 and Count raised to 4.
 NetCommandsVirtualListviewTree_.Item(7).SubListviewItems. _
  Item(1).SubListviewItems.Item(2).SubListviewItems. _
      Item(7).SubListviewItems.Item(0). _
          SubListviewItems.Item(0).SubListviewItems.Item(2).SyntaxID = 10
End Function


End Module
