' Builds the final list for netsh routing ipx sap dump. It holds an output-file entry and a help
' entry, and IsEndOfBranch marks that nothing lies below.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_SAP_Dump
    Public Function InitializeNetshRoutingIPXSAPDumpData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXSAPDump_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXSAPDump_Data
            .Count = 2
            ' Count 2 gives ReDim .Item(1), so the slots are 0 and 1.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "OutputToFile"
                ' The switch is the shell's > output redirection plus a space. The text box is
                ' paired with a save-file dialog and is not flagged required.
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
                ' SyntaxID 8 follows the 7 of the file entry, closing this two-item list.
                .SyntaxID = 8
            End With
        End With

        Return globalNetshRoutingIPXSAPDump_Data
    End Function
End Module
