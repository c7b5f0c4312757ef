' Fills the descriptor for the portproxy Dump node and returns it by value through the function's
' own name. The result is a two-entry leaf branch holding an output-to-file entry and a help
' entry.
Option Explicit On
Option Strict Off

Module PortProxy_Dump


    Function InitializeNetshInterfacePortProxyDumpData() As Form1.MyListviewItemsStruct
        With InitializeNetshInterfacePortProxyDumpData
            .Count = 2

            ' Upper bound 1 gives slots 0 and 1, matching Count = 2 and the Index values set
            ' below.
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh interface portproxy Dump"

            ' Output To File Subswitch
            With .Item(0)
                .Index = 0
                .NameText = "OutputToFile"
                ' Once its value is appended, and quoted when it holds a space, this forms a shell
                ' redirection such as > "my dump.txt".
                .Switch = "> "
                .InputControlType = 1
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7 '( 0 - 6) reserved for commands; so.....
            End With

            ' The Help Sub Switch
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8 '( 0 - 6) command level; (7) Sub-Switch Level
            End With
        End With
    End Function

End Module
