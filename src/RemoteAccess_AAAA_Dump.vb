Option Compare Text
Module RemoteAccess_AAAA_Dump
    ''' <summary>
    ''' Produces the final item set for "Netsh RemoteAccess AAAA Dump": an optional output-file
    ''' entry, chosen through a save-file dialog, and a "/?" help entry.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessAAAADumpData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshRemoteAccessAAAADumpData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess AAAA Dump"

            'Output to file, item when focus is set to it, it will set
            'cursor in inputcontrol item in subsequent tabpage
            With .Item(0)
                .Index = 0
                .NameText = "OutputToFile"
                ' The switch is "> ", the command-shell output redirect operator followed by a
                ' space, rather than a parameter name ending in "=".
                .Switch = "> "
                .InputControlType = 1
                ' A save-file dialog lets the user name a file that does not exist yet, unlike the
                ' open-file dialogs used for the DLL paths.
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With
    End Function

End Module
