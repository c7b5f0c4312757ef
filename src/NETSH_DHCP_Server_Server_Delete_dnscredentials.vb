' Configures the parameter level for the DHCP server Delete dnscredentials entry, at tree path 7 →
' 1 → 2 → 1 → 1. Slot 0 is a required choice between two force flags, and slot 1 is the Help item.
' The level settings come first, then the two-slot item array, and inside slot 0 its own two-slot
' combo box array is allocated before the choices are written.
Option Compare Text
Option Strict On
Option Explicit On
        
Imports Microsoft.Win32

Module NETSH_DHCP_Server_Server_Delete_dnscredentials
Function InitializeNetshDHCPServerServerDeletednscredentialsData() As Form1.MyListviewItemsStruct
    
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Count = 2
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh DHCP Server Delete dnscredentials"
' Allocates slots 0 and 1, matching the Count of 2. Both With blocks below depend on this array
' existing.
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0)
    .Index = 0
    .NameText = "DHCPForceFlag"
    .QuoteIfSpace = True
    ' InputControlType 5 is used with a ComboBoxItems list, unlike the type 1 text fields in the
    ' other delete levels.
    .InputControlType = 5
    .ComboBoxItems.Count = 2
    ' Upper bound 1 gives the two choices, matching ComboBoxItems.Count = 2. Adding a choice means
    ' raising both values.
    .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            
    .ComboBoxItems.Item(0).NameText = "DHCPFullForce"
    ' Each choice pairs a mixed-case display name with a lowercase switch, for example
    ' DHCPFullForce with dhcpfullforce.
    .ComboBoxItems.Item(0).Switch = "dhcpfullforce"
            
    .ComboBoxItems.Item(1).NameText = "DHCPNoForce"
    .ComboBoxItems.Item(1).Switch = "dhcpnoforce"
       
    .IsRequired = True
    .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    .SyntaxID = 6
End With
        
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1) 'Help
    .Index = 1
    .NameText = "Help"
    .Switch = "/?"
    .ExecuteOnDBLClick = True
    .IsHelpItem = True
    .PermanentBgColor = globalHelpItemBackgroundColor_
    ' Help sits at Index 1, so its SyntaxID is 7, one above the force-flag item's 6.
    .SyntaxID = 7
End With

End Function
End Module
