' Defines the netsh WINS server set startversion command as two list-view items returned through
' the function name: a required Version text box and a Help entry.
Option Compare Text

Module WINS_Server_Set_StartVersion
    Function InitializeNetshWINSServerSetStartVersionData() As Form1.MyListviewItemsStruct
        InitializeNetshWINSServerSetStartVersionData.Count = 2
        ReDim InitializeNetshWINSServerSetStartVersionData.Item(1)
        InitializeNetshWINSServerSetStartVersionData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshWINSServerSetStartVersionData.IsEndOfBranch = True
        InitializeNetshWINSServerSetStartVersionData.CurrentlySelectedItem = -1
        InitializeNetshWINSServerSetStartVersionData.ParentName = "Netsh WINS Server Set StartVersion"


        With InitializeNetshWINSServerSetStartVersionData.Item(0)
            .Index = 0
            .NameText = "Version"
            .Switch = "version="
            ' Version is free text; nothing in this definition checks that it is a number or
            ' limits its length.
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' It is the only parameter and is marked required, so this command has no optional
            ' fields besides Help.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_StartVersion_version ''version
        End With

        'Help Item
        With InitializeNetshWINSServerSetStartVersionData.Item(1)
            ' Help keeps index 1 = Count-1.
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_StartVersion_help
        End With


    End Function

End Module
