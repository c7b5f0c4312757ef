Option Compare Text
Option Strict On
Option Explicit On
        
Imports Microsoft.Win32

''' <summary>
''' The module's one function only writes into the shared NetCommandsVirtualListviewTree_ and reads
''' nothing back from it, so the node at Item(7), 1, 2, 1, 4 must already exist before it runs.
''' </summary>
Module NETSH_DHCP_Server_Server_Delete_OptionValue
''' <summary>
''' Fills the option value parameters under Delete, at child slot 4.
''' </summary>
Function InitializeNetshDHCPServerServerDeleteOptionValueData() As Form1.MyListviewItemsStruct
    
' The full index path is repeated in every statement below, so moving this branch means changing
' each copy together, or the fields will land on different nodes.
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Count = 4
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True
' -1 lies outside the 0 to 3 index range of the four items, so at first it matches none of them.
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh DHCP Server Delete OptionValue"
' Upper bound 3 gives four slots, which matches Count = 4 above.
NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item = New Form1.MyListviewItemStruct(3) {}
        
' OptionCode is the only item here with IsRequired set and the only one without a Switch, so its
' value goes in as entered.
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0)
    ' Each Index equals the item's array position (0 to 3), and the two must be changed together
    ' if items are reordered.
    .Index = 0
    .NameText = "OptionCode"
    .InputControlType = 1
    .IsRequired = True
    .QuoteIfSpace = True
    ' The group 1 colour sets this required field apart from the two optional group 2 class names.
    .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    .SyntaxID = 6
End With
        
' Vendor and user class are both optional group 2 fields. Each is joined to the previous text and
' quoted when it holds a space.
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1)
    .Index = 1
    .NameText = "VendorClassName"
    .Switch = "vendor="
    .InputControlType = 1
    .QuoteIfSpace = True
    .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
    .ConcatenateTextValueToPrevText = True
    .SyntaxID = 7
End With
        
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2)
    .Index = 2
    .NameText = "UserClassName"
    .Switch = "user="
    ' QuoteIfSpace and InputControlType are set in the opposite order from item 1, which makes no
    ' difference, since each assignment stands alone.
    .QuoteIfSpace = True
    .InputControlType = 1
    .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
    .ConcatenateTextValueToPrevText = True
    .SyntaxID = 8
End With
        
' Help stays last. SyntaxID rises by one per item from 6, so it ends at 9 here.
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3) 'Help
    .Index = 3
    .NameText = "Help"
    .Switch = "/?"
    ' Help leaves InputControlType and QuoteIfSpace at their defaults and is the only item with
    ' ExecuteOnDBLClick set.
    .ExecuteOnDBLClick = True
    .IsHelpItem = True
    .PermanentBgColor = globalHelpItemBackgroundColor_
    .SyntaxID = 9
End With

End Function
End Module
