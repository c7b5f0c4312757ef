''' <summary>
''' Produces the parameter list for the ipsec dump command. It is a leaf node whose two slots hold
''' an output-file textbox, opened through a save dialog, and a Help item that runs on double-click.
''' </summary>
Module IPSecurity_Dump
    Public Function InitializeNetshIPSecurityDumpData() As Form1.MyListviewItemsStruct
        Dim subChildItem As Form1.MyListviewItemStruct
        Dim NetshIPSecurityDumpRoot As New Form1.MyListviewItemsStruct
        With NetshIPSecurityDumpRoot
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh ipsec Dump"

            subChildItem = Nothing
            With subChildItem
                .Index = 0
                .NameText = "OutputToFile"
                ' "> " is the command shell's output-redirection operator, so the typed path names
                ' the file the output is written to.
                .Switch = "> "
                .InputControlType = 1 ' textbox
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog ' save
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(0) = subChildItem

            ' Resetting the reused structure to Nothing clears the textbox, dialog and quoting
            ' flags set for item 0 before Help is filled.
            subChildItem = Nothing
            With subChildItem
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
            .Item(1) = subChildItem

        End With
        Return NetshIPSecurityDumpRoot
    End Function
End Module
