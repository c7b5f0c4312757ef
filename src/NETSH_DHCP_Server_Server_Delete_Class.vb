' Fills the parameter level under the DHCP server Delete Class entry, at tree path 7 → 1 → 2 → 1 →
' 0, with a required Name field and a Help item. The level's settings are written first, then its
' two-slot array is allocated, and only then are the slots filled, because the With blocks index
' into that array. IsEndOfBranch marks this as the bottom of the branch. Unlike the parent menu,
' this level sets ExtractDataOfSelectedItemOnly to False.
Option Compare Text
Option Strict On
Option Explicit On
        
Imports Microsoft.Win32

Module NETSH_DHCP_Server_Server_Delete_Class
Function InitializeNetshDHCPServerServerDeleteClassData() As Form1.MyListviewItemsStruct
    
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Count = 2
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh DHCP Server Delete Class"
' Upper bound 1 yields two slots, which agrees with the Count of 2 set above. Filling a slot
' before this line would fail.
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0)
        .Index = 0
        .NameText = "Name"
        .InputControlType = 1
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' In this list SyntaxID equals 6 plus Index: Name at Index 0 gets 6, and Help at Index 1
        ' gets 7.
        .SyntaxID = 6
End With
        
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1) 'Help
    .Index = 1
    .NameText = "Help"
    .Switch = "/?"
    ' Help carries the /? switch and is flagged to run on double-click instead of taking typed
    ' input.
    .ExecuteOnDBLClick = True
    .IsHelpItem = True
    .PermanentBgColor = globalHelpItemBackgroundColor_
    .SyntaxID = 7
End With

End Function
End Module
