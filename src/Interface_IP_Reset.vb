' Builds and returns the two-entry leaf level for the ip reset command: a required file name
' chosen through a save dialog, and help. Option Compare Text makes string comparisons in the
' module case-insensitive.
Option Compare Text
Module Interface_IP_Reset

    Function InitializeNetshInterfaceIPResetData() As Form1.MyListviewItemsStruct


        InitializeNetshInterfaceIPResetData.Count = 2
        ReDim InitializeNetshInterfaceIPResetData.Item(InitializeNetshInterfaceIPResetData.Count - 1)

        InitializeNetshInterfaceIPResetData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshInterfaceIPResetData.IsEndOfBranch = True
        InitializeNetshInterfaceIPResetData.CurrentlySelectedItem = -1
        InitializeNetshInterfaceIPResetData.ParentName = "Netsh interface ip reset"

        With InitializeNetshInterfaceIPResetData.Item(0)
            .Index = 0
            .NameText = "FileName"
            ' The item is labelled FileName but writes the name= switch, so the path picked in the
            ' save dialog is placed after name= in the command, quoted when it contains a space.
            .Switch = "name="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .QuoteIfSpace = True
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .SyntaxID = 6
        End With


        With InitializeNetshInterfaceIPResetData.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10

        End With

    End Function


End Module
