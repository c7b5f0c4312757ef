' Builds the DHCP server menu level of the global command tree: the node at
' NetCommandsVirtualListviewTree_ path 7 → 1 → 2 gets a ten-entry child array, one entry per netsh
' subcommand. Each entry receives a display name, a lowercase switch, a SyntaxID and an Index
' equal to its array slot. Most entries then call their own initializer to fill the next level
' down. MScope and Scope are marked IsLeaf and call nothing, so no deeper level is built for them
' here. Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text
Option Strict On
Option Explicit On

Module DHCP_Server_Server
Public Function InitializeNetshDHCPServerServerData() As Form1.MyListviewItemsStruct
'DHCP server/server subcontext
'---------------------------------------
With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2) 'DHCP server
    ' The array must exist before the With blocks below write into Item(0) to Item(9); upper bound
    ' 9 gives ten slots, matching the Count of 10.
    .SubListviewItems.Item = New Form1.MyListviewItemStruct(9){}
    .SubListviewItems.Count = 10
    .SubListviewItems.ExtractDataOfSelectedItemOnly = True
    ' -1 lies outside the valid slots 0 to 9, so no entry starts out selected.
    .SubListviewItems.CurrentlySelectedItem = -1
    .SubListviewItems.ParentName = "Netsh DHCP Server"

With .SubListviewItems.Item(0) 'add
    .NameText = "Add"
    .Switch = "add"
    .SyntaxID = 4
    .Index = 0
    Call InitializeNetshDHCPServerServerAddData()
End With

' The Delete Class, dnscredentials, MScope and OptionDef initializers write to fixed paths under
' slot 1 of this array, so Delete must stay at position 1.
With .SubListviewItems.Item(1) 'delete
    .NameText = "Delete"
    .Switch = "delete"
    .SyntaxID = 4
    .Index = 1
    Call InitializeNetshDHCPServerServerDeleteData()
End With

With .SubListviewItems.Item(2)  'dump
    .NameText = "Dump"
    .Switch = "dump"
    .SyntaxID = 5 'special syntax
    .Index = 2
    Call InitializeNetshDHCPServerServerDumpData()
End With

With .SubListviewItems.Item(3)  'export
    .NameText = "Export"
    .Switch = "export"
    .SyntaxID = 4
    .Index = 3
    Call InitializeNetshDHCPServerServerExportData()
End With
    
With .SubListviewItems.Item(4) 'import
    .NameText = "Import"
    .Switch = "import"
    .SyntaxID = 4
    .Index = 4
    Call InitializeNetshDHCPServerServerImportData()
End With

With .SubListviewItems.Item(5)  'initiate
    .NameText = "Initiate"
    .Switch = "initiate"
    .SyntaxID = 4
    .Index = 5
    Call InitializeNetshDHCPServerServerInitiateData()
End With

With .SubListviewItems.Item(6)  'mscope
    .NameText = "MScope"
    .Switch = "mscope"
    .SyntaxID = 4
    .Index = 6
    .IsLeaf = True
End With

With .SubListviewItems.Item(7)  'scope
    .NameText = "Scope"
    .Switch = "scope"
    .SyntaxID = 4
    .Index = 7
    .IsLeaf = True
End With

With .SubListviewItems.Item(8) 'set
    .NameText = "Set"
    .Switch = "set"
    .SyntaxID = 4
    .Index = 8
    Call InitializeNetshDHCPServerServerSetData()
End With
      
With .SubListviewItems.Item(9)  'show
    .NameText = "Show"
    .Switch = "show"
    .SyntaxID = 4
    .Index = 9
    Call InitializeNetshDHCPServerServershowData()
End With
End With
End Function
End Module
