Option Compare Text
Imports CommandXpress.Form1
''' <summary>
''' Same layout as the Add interface form without the Type option, returned as a new
''' MyListviewItemsStruct.
''' </summary>
Module Interface_Delete_Interface
    Public Function InitializeNetshInterfaceDeleteInterfaceData() As MyListviewItemsStruct
        '********** Netsh interface Delete interface FORM  *****************************************
        'Define what will be shown in the listview of the Form dedicated to display the options of this module
        ''''''' Define what will be shown in the listview of the Form dedicated to display the options of this module----------------
        With InitializeNetshInterfaceDeleteInterfaceData
            ' Count 2 gives slots 0 and 1 after the ReDim. Count must be set first because the
            ' ReDim reads it.
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            '****************EndOfBranch is MANDATORY *******************************************

            .IsEndOfBranch = True
            '****************EndOfBranch is MANDATORY *******************************************
            .CurrentlySelectedItem = -1
            '************************************************************************
            'the item below will be use to know in what MENULVL2 branch we are in when the user will be on the leaf level of netsh scripting
            .ParentName = "Netsh interface delete interface"
            ' New before each option keeps the Name settings, such as IsRequired, out of the Help
            ' entry.
            Dim templateListviewItem As MyListviewItemStruct

            '==================================================================
            templateListviewItem = New MyListviewItemStruct
            With templateListviewItem
                '************ Index represents where the item will be located in relation to the others 
                .Index = 0
                .NameText = "Name"
                .Switch = "name="

                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .IsRequired = True
                .SyntaxID = 6
            End With
            InitializeNetshInterfaceDeleteInterfaceData.Item(0) = templateListviewItem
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
                ' Help takes SyntaxID 7 here but 8 in the Add interface and Dump forms, so the
                ' value is not fixed by the option's role.
                .SyntaxID = 7
            End With
            InitializeNetshInterfaceDeleteInterfaceData.Item(1) = templateListviewItem
            '==================================================================
        End With
    End Function
End Module
