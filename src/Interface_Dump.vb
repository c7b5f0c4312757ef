Option Compare Text
Imports CommandXpress.Form1
''' <summary>
''' Two options, an output file and help, returned as a new MyListviewItemsStruct.
''' </summary>
Module Interface_Dump
    Public Function InitializeNetshInterfaceDumpData() As MyListviewItemsStruct
        '********** Netsh interface Dump FORM  *****************************************
        'Define what will be shown in the listview of the Form dedicated to display the options of this module
        ''''''' Define what will be shown in the listview of the Form dedicated to display the options of this module----------------
        With InitializeNetshInterfaceDumpData
            ' Count 2 gives slots 0 and 1 after the ReDim.
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            '****************EndOfBranch is MANDATORY *******************************************

            .IsEndOfBranch = True
            '****************EndOfBranch is MANDATORY *******************************************
            .CurrentlySelectedItem = -1
            '************************************************************************
            'the item below will be use to know in what MENULVL2 branch we are in when the user will be on the leaf level of netsh scripting
            .ParentName = "Netsh interface Dump"
            Dim templateListviewItem As MyListviewItemStruct

            '==================================================================
            templateListviewItem = New MyListviewItemStruct
            With templateListviewItem
                '************ Index represents where the item will be located in relation to the others 
                .Index = 0
                .NameText = "OutputToFile"
                ' The switch is the shell redirection sign with a trailing space, so the chosen
                ' path follows it, as in > C:\out.txt.
                .Switch = "> "
                .InputControlType = InputControlTypeEnum.TextBox
                ' Uses a Save dialog because the path names a file to be written. Unlike Name in
                ' the add and delete forms, this option is not marked IsRequired.
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Options in this form start at SyntaxID 7. There is no 6 here.
                .SyntaxID = 7
            End With
            InitializeNetshInterfaceDumpData.Item(0) = templateListviewItem
            '==================================================================
            '==================================================================
            templateListviewItem = New MyListviewItemStruct
            With templateListviewItem
                '************ Index represents where the item will be located in relation to the others 
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
            InitializeNetshInterfaceDumpData.Item(1) = templateListviewItem
            '==================================================================
        End With
    End Function
End Module
