' Builds and returns a fresh two-entry option list for a netsh dump command: an output-to-file
' redirection entry and a help entry, each with its display name, switch text and colouring.
Option Compare Text
Imports System.IO

Module Netsh_interface_ip_Dump
    Function InitializeNetshInterfaceIPDumpData() As Form1.MyListviewItemsStruct
        InitializeNetshInterfaceIPDumpData.Count = 2
        ' Sizing from Count gives slots 0 to 1, and ReDim without Preserve starts from a new empty
        ' array on every call.
        ReDim InitializeNetshInterfaceIPDumpData.Item(InitializeNetshInterfaceIPDumpData.Count - 1)
        InitializeNetshInterfaceIPDumpData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshInterfaceIPDumpData.IsEndOfBranch = True
        ' -1 lies outside 0..Count-1, so no entry starts selected.
        InitializeNetshInterfaceIPDumpData.CurrentlySelectedItem = -1
        InitializeNetshInterfaceIPDumpData.ParentName = "Netsh AAAA Show Clients"


        'INDEX  0
        With InitializeNetshInterfaceIPDumpData.Item(0)
            .Index = 0
            .NameText = "OutputToFile"
            .Switch = "> "
            .InputControlType = 1 'ENABLED TEXTBOX
            ' This entry pairs the "> " switch with a save-file picker for choosing the target
            ' path.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog 'OPEN FILE DIALOG
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        'INDEX 1
        With InitializeNetshInterfaceIPDumpData.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

    End Function
End Module
