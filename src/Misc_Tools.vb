' Builds the top-level security command tree: five root entries, each holding its command word in
' Switch and the option list from its command module in SubListviewItems. The root array is
' recreated on every call, so the Cipher and RunAs sub-lists are built again each time, while
' GPResult hands back its cached list.
Option Compare Text
Option Strict On
Option Explicit On
Imports CommandXpress.Form1
Module Misc_Tools
    ''' <summary>
    ''' Module-level public field that the initializer writes into in place, so the tree persists
    ''' between calls.
    ''' </summary>
    Public SecurityMgmtVirtualListviewTree_ As MyListviewItemsStruct
    ''' <summary>
    ''' Fills the public field SecurityMgmtVirtualListviewTree_ in place. Each call allocates a new
    ''' Item array and resets CurrentlySelectedItem to -1. Every root command has SyntaxID 1, and
    ''' the sub-lists number their entries from 2 or higher.
    ''' </summary>
    Public Function InitializeSecurityMgmtVirtualListviewTree_Items() As MyListviewItemsStruct
        SecurityMgmtVirtualListviewTree_.Item = New MyListviewItemStruct(4) {}
        SecurityMgmtVirtualListviewTree_.Count = 5
        ' Set True at the root, whereas the Cipher, GPResult and RunAs sub-lists set it False.
        SecurityMgmtVirtualListviewTree_.ExtractDataOfSelectedItemOnly = True
        SecurityMgmtVirtualListviewTree_.CurrentlySelectedItem = -1
        SecurityMgmtVirtualListviewTree_.Item(0).NameText = "CACLS"
        SecurityMgmtVirtualListviewTree_.Item(0).SyntaxID = 1
        ' Switch holds the command word in its own casing (Cacls), separate from NameText.
        SecurityMgmtVirtualListviewTree_.Item(0).Switch = "Cacls"
        SecurityMgmtVirtualListviewTree_.Item(0).Index = 0
        SecurityMgmtVirtualListviewTree_.Item(0).IsCommandRoot = True
        SecurityMgmtVirtualListviewTree_.Item(0).SubListviewItems = CACLS.InitializeCACLSData()

        SecurityMgmtVirtualListviewTree_.Item(1).NameText = "Cipher"
        SecurityMgmtVirtualListviewTree_.Item(1).SyntaxID = 1
        SecurityMgmtVirtualListviewTree_.Item(1).Switch = "Cipher"
        SecurityMgmtVirtualListviewTree_.Item(1).Index = 1
        SecurityMgmtVirtualListviewTree_.Item(1).IsCommandRoot = True
        ' Only the Cipher and GPResult roots are flagged ExecuteOnDBLClick; the CACLS, RunAs and
        ' SecEdit roots are not.
        SecurityMgmtVirtualListviewTree_.Item(1).ExecuteOnDBLClick = True
        SecurityMgmtVirtualListviewTree_.Item(1).SubListviewItems = Cipher.InitializeCipherData()

        SecurityMgmtVirtualListviewTree_.Item(2).NameText = "GPResult"
        SecurityMgmtVirtualListviewTree_.Item(2).SyntaxID = 1
        SecurityMgmtVirtualListviewTree_.Item(2).Switch = "Gpresult"
        SecurityMgmtVirtualListviewTree_.Item(2).Index = 2
        SecurityMgmtVirtualListviewTree_.Item(2).ExecuteOnDBLClick = True
        SecurityMgmtVirtualListviewTree_.Item(2).IsCommandRoot = True
        ' After its first call GPResult returns its Static cache, so this slot receives the cached
        ' list rather than a rebuilt one.
        SecurityMgmtVirtualListviewTree_.Item(2).SubListviewItems = GPResult.InitializeGPResultData()


        SecurityMgmtVirtualListviewTree_.Item(3).NameText = "RunAs"
        SecurityMgmtVirtualListviewTree_.Item(3).SyntaxID = 1
        SecurityMgmtVirtualListviewTree_.Item(3).Switch = "Runas"
        SecurityMgmtVirtualListviewTree_.Item(3).Index = 3
        SecurityMgmtVirtualListviewTree_.Item(3).IsCommandRoot = True
        SecurityMgmtVirtualListviewTree_.Item(3).SubListviewItems = RunAs.InitializeRunAsData()

        SecurityMgmtVirtualListviewTree_.Item(4).NameText = "SecEdit"
        SecurityMgmtVirtualListviewTree_.Item(4).SyntaxID = 1
        SecurityMgmtVirtualListviewTree_.Item(4).Switch = "Secedit"
        SecurityMgmtVirtualListviewTree_.Item(4).Index = 4
        SecurityMgmtVirtualListviewTree_.Item(4).IsCommandRoot = True
        SecurityMgmtVirtualListviewTree_.Item(4).SubListviewItems = SecEdit.InitializeSecEditData()
    End Function
End Module
