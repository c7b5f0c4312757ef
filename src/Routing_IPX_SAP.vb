' Builds the top-level menu data for the five SAP subcommands (add, delete, dump, set and show) as
' a Form1.MyListviewItemsStruct. Each entry calls its child module's initializer right away, so
' the whole subtree exists once this function returns.
Option Strict On
Option Explicit On 

Module Routing_IPX_SAP

''' <summary>
''' InitializeNetshRoutingIPXSAPData
''' </summary>
Public Function InitializeNetshRoutingIPXSAPData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXSAPData
        ' ReDim .Item(4) gives slots 0 to 4, so Count must stay at 5 and each Index must equal its
        ' slot; change all three together when adding a subcommand.
        ReDim .Item(4)
        .Count = 5
        .ExtractDataOfSelectedItemOnly = True
        .CurrentlySelectedItem = -1
        .ParentName = "Netsh Routing IPx"
        .Item(0).NameText = "Add"
        .Item(0).Switch = "add"
        .Item(0).SyntaxID = 5
        .Item(0).Index = 0
        .Item(0).SubListviewItems = Routing_IPX_SAP_Add.InitializeNetshRoutingIPXSAPAddData()
        .Item(1).NameText = "Delete"
        .Item(1).Switch = "delete"
        .Item(1).SyntaxID = 5
        .Item(1).Index = 1
        .Item(1).SubListviewItems = Routing_IPX_SAP_Delete.InitializeNetshRoutingIPXSAPDeleteData()
        .Item(2).NameText = "Dump"
        .Item(2).Switch = "dump"
        .Item(2).SyntaxID = 5
        .Item(2).Index = 2
        ' Of these five entries, only Dump is flagged ExecuteOnDBLClick.
        .Item(2).ExecuteOnDBLClick = True
        .Item(2).SubListviewItems = Routing_IPX_SAP_Dump.InitializeNetshRoutingIPXSAPDumpData()
        .Item(3).NameText = "Set"
        .Item(3).Switch = "set"
        .Item(3).SyntaxID = 5
        .Item(3).Index = 3
        .Item(3).SubListviewItems = Routing_IPX_SAP_Set.InitializeNetshRoutingIPXSAPSetData()
        .Item(4).NameText = "Show"
        .Item(4).Switch = "show"
        .Item(4).SyntaxID = 5
        .Item(4).Index = 4
        .Item(4).SubListviewItems = Routing_IPX_SAP_Show.InitializeNetshRoutingIPXSAPShowData()
    End With

End Function

End Module
