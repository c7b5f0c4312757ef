Option Compare Text
Imports CommandXpress.Form1

Module Netsh_AAAA_Dump


#Region "Initialization of Helper Data to be put in NetCommandsVirtualListviewTree_"
    ''' <summary>
    ''' presets the helper data for The  Netsh AAAA Dump
    ''' </summary>
    Public Function InitializeNetshAAAADumpData() As MyListviewItemsStruct
        ''''''''''''''''''''<Dump>'''''''''''''''''''''
        'Netsh AAAA Dump
        'Netsh AAAA Dump >> [> FILENAME]
        'Netsh AAAA Dump [/?]
        '''''''''''''''''''''<Dump>'''''''''''''''''''''
        Dim Dump As MyListviewItemsStruct
        'Netsh AAAA Dump
        'Netsh AAAA Dump [/?]
        Dump.Count = 2
        ' Upper bound 1 gives two slots, 0 and 1, matching Count 2; the output file entry takes 0
        ' and help takes 1.
        ReDim Dump.Item(1)
        Dump.ExtractDataOfSelectedItemOnly = False
        Dump.IsEndOfBranch = True
        Dump.CurrentlySelectedItem = -1
        Dump.ParentName = "Netsh AAAA Dump"

        'Netsh AAAA Dump >> [> FILENAME]
        Dim OutputToFile As MyListviewItemStruct
        With OutputToFile
            .Index = 0
            .NameText = "OutputToFile"
            ' The trailing space belongs to the switch, keeping the redirect sign apart from the
            ' file name typed in the box.
            .Switch = "> "
            .InputControlType = InputControlTypeEnum.TextBox
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        Dump.Item(0) = OutputToFile

        'Netsh AAAA Dump [/?]//Help
        Dim Help As MyListviewItemStruct
        With Help
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
        ' Each entry's Index equals the slot it is stored in; keep them paired when adding
        ' entries.
        Dump.Item(1) = Help
        '''''''''''''''''''''</Dump>'''''''''''''''''''''

        Return Dump
    End Function
#End Region

End Module
