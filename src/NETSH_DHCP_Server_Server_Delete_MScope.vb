' Sets up the parameter level for the DHCP server Delete MScope entry, at tree path 7 → 1 → 2 → 1
' → 2. It follows the same order as the other delete levels. First come the count, flags and
' parent name, then the two-slot array, then the slots themselves. Slot 0 is a required Name text
' field that is quoted when it contains a space, and slot 1 is the Help item.
Option Compare Text
Option Strict On
Option Explicit On
        
Imports Microsoft.Win32

Module NETSH_DHCP_Server_Server_Delete_MScope
Function InitializeNetshDHCPServerServerDeleteMScopeData() As Form1.MyListviewItemsStruct
    
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Count = 2
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh DHCP Server Delete MScope"
' This allocation must come before the With blocks, which write into Item(0) and Item(1). Two
' slots match the Count of 2.
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0)
    .Index = 0
    .NameText = "Name"
    ' QuoteIfSpace lets a multicast scope name containing spaces be marked for quoting.
    .QuoteIfSpace = True
    .IsRequired = True
    .InputControlType = 1
    .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    .SyntaxID = 6
End With
        
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1) 'Help
    .Index = 1
    .NameText = "Help"
    .Switch = "/?"
    .ExecuteOnDBLClick = True
    .IsHelpItem = True
    .PermanentBgColor = globalHelpItemBackgroundColor_
    ' Help sits at Index 1, so it gets SyntaxID 7, one above the Name field's 6.
    .SyntaxID = 7
End With

End Function
End Module
