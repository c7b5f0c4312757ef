' Builds and returns the Logging entry's parameter list for the AAAA Show menu, with an
' output-file row in slot 0 and a help row in slot 1, each Index equal to its slot.
Option Compare Text
Option Strict On
Option Explicit On
Module Netsh_AAAA_Show_Logging

    Public Function InitializeNetshAAAAShowLoggingData() As Form1.MyListviewItemsStruct

        Dim AAAAShowLogging As New Form1.MyListviewItemsStruct

        With AAAAShowLogging
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh AAAA Show Logging"
        End With

        ' The output row sets no IsRequired, unlike the data-block file row of AAAA Set Config,
        ' which is marked required.
        Dim NtAAAAShowLoggingItem0Out As New Form1.MyListviewItemStruct

        With NtAAAAShowLoggingItem0Out
            .Index = 0
            .NameText = "OutputToFile"
            .Switch = "> "
            .InputControlType = InputControlTypeEnum.TextBox
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        AAAAShowLogging.Item(0) = NtAAAAShowLoggingItem0Out

        Dim NtAAAAShowLoggingItem1Help As New Form1.MyListviewItemStruct

        With NtAAAAShowLoggingItem1Help
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        ' Both slots are filled before the return, so the list handed back never has a Count
        ' larger than its filled rows.
        AAAAShowLogging.Item(1) = NtAAAAShowLoggingItem1Help

        Return AAAAShowLogging
    End Function
End Module
