' Builds and returns the two-row parameter list for AAAA Show Clients: an output-file row and a
' help row. The caller stores the result as the Clients entry's SubListviewItems, so nothing here
' touches the shared tree.
Option Compare Text
Option Strict On
Option Explicit On
Module Netsh_AAAA_Show_Clients
    Public Function InitializeNetshAAAAShowClientsData() As Form1.MyListviewItemsStruct

        Dim AAAAShowClients As New Form1.MyListviewItemsStruct

        With AAAAShowClients
            .Count = 2
            ' ReDim with upper bound 1 gives slots 0 and 1, matching Count 2.
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh AAAA Show Clients"
        End With

        Dim NtAAAAShowClientsItem0Out As New Form1.MyListviewItemStruct

        With NtAAAAShowClientsItem0Out
            .Index = 0
            .NameText = "OutputToFile"
            ' The Switch "> " and the save dialog make this a file-path row. It is not marked
            ' required, and its path is quoted when it contains a space.
            .Switch = "> "
            .InputControlType = InputControlTypeEnum.TextBox
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        AAAAShowClients.Item(0) = NtAAAAShowClientsItem0Out

        Dim NtAAAAShowClientsItem1Help As New Form1.MyListviewItemStruct

        With NtAAAAShowClientsItem1Help
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        AAAAShowClients.Item(1) = NtAAAAShowClientsItem1Help

        Return AAAAShowClients
    End Function
End Module
