' Builds the list-view description of the netsh WINS server set pgmode command, returned through
' the function's own name. It holds one required Mode combo box with the values 0 and 1, followed
' by a Help entry. The item array is sized first, the branch flags are set next, and each slot is
' then filled in index order.
Option Compare Text

Module WINS_Server_Set_PGMode
    Function InitializeNetshWINSServerSetPGModeData() As Form1.MyListviewItemsStruct
        ' Count must equal the array length. ReDim Item(1) gives slots 0 and 1, so adding an item
        ' means raising both numbers together.
        InitializeNetshWINSServerSetPGModeData.Count = 2
        ReDim InitializeNetshWINSServerSetPGModeData.Item(1)
        InitializeNetshWINSServerSetPGModeData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshWINSServerSetPGModeData.IsEndOfBranch = True
        ' -1 lies outside the valid range 0 to Count-1, so no item starts out selected.
        InitializeNetshWINSServerSetPGModeData.CurrentlySelectedItem = -1
        InitializeNetshWINSServerSetPGModeData.ParentName = "Netsh WINS Server Set PGMode"


        With InitializeNetshWINSServerSetPGModeData.Item(0)
            .Index = 0
            .NameText = "Mode"
            .Switch = "mode="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .IsRequired = True
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                .Item(0).NameText = "Set Persona Non Grata (PNG) mode"
                .Item(0).Switch = "0"

                .Item(1).NameText = "Set Persona Grata (PG) mode"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PGMode_mode ''mode
        End With


        'Help Item
        With InitializeNetshWINSServerSetPGModeData.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PGMode_help
        End With

    End Function

End Module
