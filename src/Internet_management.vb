' Builds a one-entry list holding only IIS, whose child list comes from InitializeIISData, stores
' it in the public module field and returns it.
Option Compare Text

Imports System
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Timers

Module Internet_management

    ''' <summary>
    ''' Holds the last tree built by the function below, so it can still be read after the call;
    ''' each call rebuilds its Item array.
    ''' </summary>
    Public InternetMgmtToolsVirtualListviewTree_ As Form1.MyListviewItemsStruct

    Public Function InitializeInternetMgmtToolsVirtualListviewTree_Items() As Form1.MyListviewItemsStruct

        InternetMgmtToolsVirtualListviewTree_.Item = New Form1.MyListviewItemStruct(0) {}
        InternetMgmtToolsVirtualListviewTree_.Count = 1
        InternetMgmtToolsVirtualListviewTree_.ExtractDataOfSelectedItemOnly = True
        InternetMgmtToolsVirtualListviewTree_.CurrentlySelectedItem = -1

        InternetMgmtToolsVirtualListviewTree_.Item(0).NameText = "IIS"
        InternetMgmtToolsVirtualListviewTree_.Item(0).SyntaxID = 1
        InternetMgmtToolsVirtualListviewTree_.Item(0).Index = 0
        InternetMgmtToolsVirtualListviewTree_.Item(0).SubListviewItems = InitializeIISData()
        Return InternetMgmtToolsVirtualListviewTree_

    End Function

End Module
