Option Compare Text

Imports System
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Timers

Module Internet_management

    Public InternetMgmtToolsVirtualListviewTrEE_ As Form1.MyListviewItemsStruct

    Public Function InitializeInternetMgmtToolsVirtualListviewTrEE_Items() As Form1.MyListviewItemsStruct

        ' Upper bound 0 gives a single element, matching Count = 1. Both must change together when
        ' an entry is added.
        InternetMgmtToolsVirtualListviewTrEE_.Item = New Form1.MyListviewItemStruct(0) {}
        InternetMgmtToolsVirtualListviewTrEE_.Count = 1
        ' True, so only the selected entry's data is used.
        InternetMgmtToolsVirtualListviewTrEE_.ExtractDataOfSelectedItemOnly = True
        InternetMgmtToolsVirtualListviewTrEE_.CurrentlySelectedItem = -1

        InternetMgmtToolsVirtualListviewTrEE_.Item(0).NameText = "IIS"
        InternetMgmtToolsVirtualListviewTrEE_.Item(0).SyntaxID = 1
        InternetMgmtToolsVirtualListviewTrEE_.Item(0).Index = 0
        InternetMgmtToolsVirtualListviewTrEE_.Item(0).SubListviewItems = InitializeIISData()
        Return InternetMgmtToolsVirtualListviewTrEE_

    End Function

End Module
