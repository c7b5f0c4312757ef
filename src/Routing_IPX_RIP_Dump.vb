' Builds the final list for netsh routing ipx rip dump. It holds an output-file entry and a help
' entry, and IsEndOfBranch marks that nothing lies below.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_RIP_Dump
    Public Function InitializeNetshRoutingIPXRIPDumpData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXRIPDump_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXRIPDump_Data
            .Count = 2
            ' Count 2 gives ReDim .Item(1), so the slots are 0 and 1.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "OutputToFile"
                ' The switch is the shell's > output redirection followed by a space. The entry
                ' pairs a text box with a save-file dialog and, unlike the filter parameters, is
                ' not flagged required.
                .Switch = "> "
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .BrowseDialogType = Form1.BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID runs 7 and 8 here because this list has only two items.
                .SyntaxID = 8
            End With
        End With

        Return globalNetshRoutingIPXRIPDump_Data
    End Function
End Module
