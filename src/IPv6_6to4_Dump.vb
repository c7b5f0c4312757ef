' Builds and returns the leaf level for the 6to4 dump command: a two-entry item array with one
' entry that redirects the dump output into a file and one help entry. The function writes nothing
' outside its own result, so the caller decides where in the command tree it goes. Option Compare
' Text makes string comparisons in this module case-insensitive.
Option Compare Text
Module IPv6_6to4_Dump


    Function InitializeNetshInterfaceIPv66to4DumpData() As Form1.MyListviewItemsStruct


        ' Count and the array size move together: the ReDim to Count - 1 gives indices 0 and 1, so
        ' two entries.
        InitializeNetshInterfaceIPv66to4DumpData.Count = 2
        ReDim InitializeNetshInterfaceIPv66to4DumpData.Item(InitializeNetshInterfaceIPv66to4DumpData.Count - 1)

        InitializeNetshInterfaceIPv66to4DumpData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshInterfaceIPv66to4DumpData.IsEndOfBranch = True
        InitializeNetshInterfaceIPv66to4DumpData.CurrentlySelectedItem = -1
        InitializeNetshInterfaceIPv66to4DumpData.ParentName = "Netsh interface IPv6 6to4 Dump"


        With InitializeNetshInterfaceIPv66to4DumpData.Item(0)
            .Index = 0
            .NameText = "OutputToFile"
            ' The switch is the shell's output redirection operator, so the path picked in the
            ' save dialog follows it and the dump is written into that file instead of being
            ' passed to netsh as a parameter.
            .Switch = "> "
            .InputControlType = 1
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With


        With InitializeNetshInterfaceIPv66to4DumpData.Item(1)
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
