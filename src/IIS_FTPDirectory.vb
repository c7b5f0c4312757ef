' Builds the three-entry command list for the FTP directory branch: create, delete and query. Each
' entry pairs a switch with a sub-list that its own initializer builds eagerly during this call.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Diagnostics
Imports CommandXpress.Form1

Module IIS_FTPDirectory
    Public Function InitializeIISFTPDirectoryData() As MyListviewItemsStruct

        With InitializeIISFTPDirectoryData
            ' ReDim .Item(2) gives slots 0..2, matching Count 3; both must change together when an
            ' entry is added.
            ReDim .Item(2)
            .Count = 3
            ' These are the same flags as the extensions command list:
            ' ExtractDataOfSelectedItemOnly is True, and -1 marks no selection.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            .Item(0).NameText = "Create"
            .Item(0).Switch = "/create"
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            .Item(0).SubListviewItems = IIS_FTPDirectory_Create.InitializeIISFTPDirectoryCreateData

            .Item(1).NameText = "Delete"
            .Item(1).Switch = "/delete"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            .Item(1).SubListviewItems = IIS_FTPDirectory_Delete.InitializeIISFTPDirectoryDeleteData

            .Item(2).NameText = "Query"
            .Item(2).Switch = "/query"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            .Item(2).SubListviewItems = IIS_FTPDirectory_Query.InitializeIISFTPDirectoryQueryData
        End With

    End Function
End Module
