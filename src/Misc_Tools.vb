Option Compare Text
Option Strict On
Option Explicit On
Imports CommandXpress.Form1
Module Misc_Tools
    Public SecurityMgmtVirtualListviewTrEE_ As MyListviewItemsStruct
    ''' <summary>
    ''' Fills the public field SecurityMgmtVirtualListviewTrEE_ in place. Each call allocates a new
    ''' Item array and resets CurrentlySelectedItem to -1. Every root command has SyntaxID 1, and
    ''' the sub-lists number their entries from 2 or higher.
    ''' </summary>
    Public Function InitializeSecurityMgmtVirtualListviewTrEE_Items() As MyListviewItemsStruct
        SecurityMgmtVirtualListviewTrEE_.Item = New MyListviewItemStruct(4) {}
        SecurityMgmtVirtualListviewTrEE_.Count = 5
        ' True here, while every sub-list shown sets it False.
        SecurityMgmtVirtualListviewTrEE_.ExtractDataOfSelectedItemOnly = True
        SecurityMgmtVirtualListviewTrEE_.CurrentlySelectedItem = -1
        SecurityMgmtVirtualListviewTrEE_.Item(0).NameText = "CACLS"
        SecurityMgmtVirtualListviewTrEE_.Item(0).SyntaxID = 1
        SecurityMgmtVirtualListviewTrEE_.Item(0).Switch = "Cacls"
        SecurityMgmtVirtualListviewTrEE_.Item(0).Index = 0
        SecurityMgmtVirtualListviewTrEE_.Item(0).IsCommandRoot = True
        SecurityMgmtVirtualListviewTrEE_.Item(0).SubListviewItems = CACLS.InitializeCACLSData()

        SecurityMgmtVirtualListviewTrEE_.Item(1).NameText = "Cipher"
        SecurityMgmtVirtualListviewTrEE_.Item(1).SyntaxID = 1
        SecurityMgmtVirtualListviewTrEE_.Item(1).Switch = "Cipher"
        SecurityMgmtVirtualListviewTrEE_.Item(1).Index = 1
        SecurityMgmtVirtualListviewTrEE_.Item(1).IsCommandRoot = True
        SecurityMgmtVirtualListviewTrEE_.Item(1).ExecuteOnDBLClick = True
        SecurityMgmtVirtualListviewTrEE_.Item(1).SubListviewItems = Cipher.InitializeCipherData()

        SecurityMgmtVirtualListviewTrEE_.Item(2).NameText = "GPResult"
        SecurityMgmtVirtualListviewTrEE_.Item(2).SyntaxID = 1
        SecurityMgmtVirtualListviewTrEE_.Item(2).Switch = "Gpresult"
        SecurityMgmtVirtualListviewTrEE_.Item(2).Index = 2
        SecurityMgmtVirtualListviewTrEE_.Item(2).ExecuteOnDBLClick = True
        SecurityMgmtVirtualListviewTrEE_.Item(2).IsCommandRoot = True
        ' GPResult returns its cached data, so repeated calls share one sub-list. Cipher and RunAs
        ' build a new list on every call.
        SecurityMgmtVirtualListviewTrEE_.Item(2).SubListviewItems = GPResult.InitializeGPResultData()


        SecurityMgmtVirtualListviewTrEE_.Item(3).NameText = "RunAs"
        SecurityMgmtVirtualListviewTrEE_.Item(3).SyntaxID = 1
        SecurityMgmtVirtualListviewTrEE_.Item(3).Switch = "Runas"
        SecurityMgmtVirtualListviewTrEE_.Item(3).Index = 3
        SecurityMgmtVirtualListviewTrEE_.Item(3).IsCommandRoot = True
        SecurityMgmtVirtualListviewTrEE_.Item(3).SubListviewItems = RunAs.InitializeRunAsData()

        SecurityMgmtVirtualListviewTrEE_.Item(4).NameText = "SecEdit"
        SecurityMgmtVirtualListviewTrEE_.Item(4).SyntaxID = 1
        SecurityMgmtVirtualListviewTrEE_.Item(4).Switch = "Secedit"
        SecurityMgmtVirtualListviewTrEE_.Item(4).Index = 4
        SecurityMgmtVirtualListviewTrEE_.Item(4).IsCommandRoot = True
        SecurityMgmtVirtualListviewTrEE_.Item(4).SubListviewItems = SecEdit.InitializeSecEditData()
    End Function
End Module
