' Builds the twelve-entry command list for the extensions branch. Each entry pairs a display name
' with a command-line switch. It also gets, through SubListviewItems, the full parameter list
' returned by a matching initializer module. All twelve sub-lists are built eagerly, one call per
' entry, while this function runs, so the whole branch exists before any entry is displayed.
' Entries are filled by position, and each entry's Index repeats its own array position.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Diagnostics
Imports CommandXpress.Form1

Module IIS_Extensions
    ''' <summary>
    ''' Fills the implicit return variable named after the function, which is the With target below;
    ''' it is returned at End Function without an explicit Return statement.
    ''' </summary>
    Public Function InitializeIISExtensionsData() As MyListviewItemsStruct

        With InitializeIISExtensionsData
            ' ReDim with upper bound 11 gives slots 0 through 11, which is why Count is 12. Adding
            ' or removing an entry means changing both numbers together, plus the new entry's
            ' Index.
            ReDim .Item(11)
            .Count = 12
            ' True here and in the FTP directory command list, while every leaf parameter list
            ' sets it False.
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside the 0..11 index range, so it names no entry at start.
            .CurrentlySelectedItem = -1

            .Item(0).NameText = "AddDep"
            .Item(0).Switch = "/adddep"
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            ' SyntaxID is 5 for every entry in this list. The entries each sub-list adds after its
            ' three shared ones start their own run at 6.
            .Item(0).SubListviewItems = IIS_Extensions_AddDependency.InitializeIISExtensionsAddDependencyData

            .Item(1).NameText = "AddFile"
            .Item(1).Switch = "/addfile"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            .Item(1).SubListviewItems = IIS_Extensions_AddFile.InitializeIISExtensionsAddFileData

            .Item(2).NameText = "DisableExt"
            .Item(2).Switch = "/disext"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            .Item(2).SubListviewItems = IIS_Extensions_DisableExtension.InitializeIISExtensionsDisableExtensionData

            .Item(3).NameText = "DisableFile"
            .Item(3).Switch = "/disfile"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).SubListviewItems = IIS_Extensions_DisableFile.InitializeIISExtensionsDisableFileData

            .Item(4).NameText = "EnableApp"
            .Item(4).Switch = "/enapp"
            .Item(4).SyntaxID = 5
            .Item(4).Index = 4
            .Item(4).SubListviewItems = IIS_Extensions_EnableApplication.InitializeIISExtensionsEnableApplicationData

            .Item(5).NameText = "EnableExt"
            .Item(5).Switch = "/enext"
            .Item(5).SyntaxID = 5
            .Item(5).Index = 5
            .Item(5).SubListviewItems = IIS_Extensions_EnableExtension.InitializeIISExtensionsEnableExtensionData

            .Item(6).NameText = "EnableFile"
            .Item(6).Switch = "/enfile"
            .Item(6).SyntaxID = 5
            .Item(6).Index = 6
            .Item(6).SubListviewItems = IIS_Extensions_EnableFile.InitializeIISExtensionsEnableFileData

            .Item(7).NameText = "ListApp"
            .Item(7).Switch = "/listapp"
            .Item(7).SyntaxID = 5
            .Item(7).Index = 7
            ' Only the three listing entries (7, 8 and 9) set ExecuteOnDBLClick. Their sub-lists
            ' hold nothing but the shared server, user and password entries and Help.
            .Item(7).ExecuteOnDBLClick = True
            .Item(7).SubListviewItems = IIS_Extensions_ListApplication.InitializeIISExtensionsListApplicationData

            .Item(8).NameText = "ListExt"
            .Item(8).Switch = "/listext"
            .Item(8).SyntaxID = 5
            .Item(8).Index = 8
            .Item(8).ExecuteOnDBLClick = True
            .Item(8).SubListviewItems = IIS_Extensions_ListExtension.InitializeIISExtensionsListExtensionData

            .Item(9).NameText = "ListFile"
            .Item(9).Switch = "/listfile"
            .Item(9).SyntaxID = 5
            .Item(9).Index = 9
            .Item(9).ExecuteOnDBLClick = True
            .Item(9).SubListviewItems = IIS_Extensions_ListFile.InitializeIISExtensionsListFileData

            .Item(10).NameText = "RemoveDep"
            .Item(10).Switch = "/rmdep"
            .Item(10).SyntaxID = 5
            .Item(10).Index = 10
            .Item(10).SubListviewItems = IIS_Extensions_RemoveDependency.InitializeIISExtensionsRemoveDependencyData

            .Item(11).NameText = "RemoveFile"
            .Item(11).Switch = "/rmfile"
            .Item(11).SyntaxID = 5
            .Item(11).Index = 11
            .Item(11).SubListviewItems = IIS_Extensions_RemoveFile.InitializeIISExtensionsRemoveFileData
        End With

    End Function
End Module
