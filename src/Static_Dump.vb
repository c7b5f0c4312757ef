''' <summary>
''' Returns the end-of-branch list for the IP security static dump command: an output-file entry
''' chosen with a save dialog and a help entry. ParentName is set for this branch.
''' </summary>
Module Static_Dump
    Public Function InitializeNetshIPSecurityStaticDumpData() As Form1.MyListviewItemsStruct
        Dim netshStaticDump As Form1.MyListviewItemsStruct
        With netshStaticDump

            ' Upper bound 1 gives slots 0 and 1, which matches Count = 2, and the Index fields 0
            ' and 1 below mirror those slots.
            .Item = New Form1.MyListviewItemStruct(1) {}
            .Count = 2
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh ipsec static Dump"

            .Item(0).Index = 0
            .Item(0).NameText = "OutputToFile"
            .Item(0).Switch = "> "
            .Item(0).InputControlType = 1
            .Item(0).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .Item(0).QuoteIfSpace = True
            .Item(0).ConcatenateTextValueToPrevText = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 7
            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True

            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True
            .Item(1).SyntaxID = 8
        End With
        Return netshStaticDump
    End Function
End Module
