' Builds the three-item parameter level for the DHCP server Delete OptionDef entry, at tree path 7
' → 1 → 2 → 1 → 3. The count and flags are set, then the array is allocated with upper bound 2,
' and then the three slots are filled. Slot 0 is a required OptionCode field, slot 1 is an
' optional VendorClassName with a vendor= switch, and slot 2 is Help. Each slot's SyntaxID is 6
' plus its Index, giving 6, 7 and 8.
Option Compare Text
Option Strict On
Option Explicit On
        
Imports Microsoft.Win32

Module NETSH_DHCP_Server_Server_Delete_OptionDef
Function InitializeNetshDHCPServerServerDeleteOptionDefinitionData() As Form1.MyListviewItemsStruct
    
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Count = 3
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh DHCP Server Delete OptionDef"
' Upper bound 2 gives three slots, which matches the Count of 3. Adding a parameter means raising
' both values together.
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0)
    .Index = 0
    .NameText = "OptionCode"
    .InputControlType = 1
    .IsRequired = True
    .QuoteIfSpace = True
    .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    .SyntaxID = 6
End With
     
' VendorClassName is not marked IsRequired, unlike OptionCode, and it uses the group 2 background
' color instead of group 1.
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(1)
    .Index = 1
    .NameText = "VendorClassName"
    .Switch = "vendor="
    .InputControlType = 1
    .QuoteIfSpace = True
    .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
    ' The vendor= switch is paired with ConcatenateTextValueToPrevText, the only item in these
    ' delete levels to set that flag.
    .ConcatenateTextValueToPrevText = True
    .SyntaxID = 7
End With
        
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(2) 'Help
    .Index = 2
    .NameText = "Help"
    .Switch = "/?"
    .ExecuteOnDBLClick = True
    .IsHelpItem = True
    .PermanentBgColor = globalHelpItemBackgroundColor_
    ' Help moves to Index 2 here because of the extra vendor item, so its SyntaxID becomes 8
    ' rather than the 7 used in the two-item delete levels.
    .SyntaxID = 8
End With

End Function
End Module
