' Fills branch 0 under entry 7 of the shared command tree in place with three entries, Dump, Set
' and Show, each carrying its netsh switch and SyntaxID 3. Dump's child list is the structure its
' initializer returns, while Set and Show only call other initializers and keep no result.
Option Compare Text
Imports CommandXpress.Form1

Module Netsh_AAAA_Declarations

#Region "Initialization of Helper Data to be put in NetCommandsVirtualListviewTree_"
    ''' <summary>
    ''' presets the helper data for the "Netsh AAAA"
    ''' </summary>
    Public Function InitializeNetshAAAAData() As MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems
            'AAAA
            'Netsh AAAA Dump
            'Netsh AAAA Set
            'Netsh AAAA Show
            ReDim .Item(2)
            ' ReDim .Item(2) gives slots 0 to 2, so Count must stay 3; adding an entry means
            ' raising both.
            .Count = 3
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside the 0 to 2 index range.
            .CurrentlySelectedItem = -1
            .Item(0).NameText = "Dump"
            .Item(0).Switch = "dump"
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0


            'NETSH AAAA DUMP
            .Item(0).SubListviewItems = Netsh_AAAA_Dump.InitializeNetshAAAADumpData()


            '------------------------------------------------------
            'SET
            .Item(1).NameText = "Set"
            .Item(1).Switch = "set"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1

            'SET
            Netsh_AAAA_Set_Declarations.InitializeNetshAAAASetData()
            '--------------------------------------------------------
            .Item(2).NameText = "Show"
            .Item(2).Switch = "show"
            .Item(2).SyntaxID = 3
            .Item(2).Index = 2

            'SHOW
            Netsh_AAAA_Show.InitializeNetshAAAAShowData()

        End With
    End Function
#End Region

End Module
