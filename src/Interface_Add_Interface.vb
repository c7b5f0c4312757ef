Option Compare Text
Imports CommandXpress.Form1
''' <summary>
''' Builds the option list for the Add interface form as a new MyListviewItemsStruct returned
''' through the function name. This differs from the diagnostics menus, which write straight into
''' the shared tree.
''' </summary>
Module Interface_Add_Interface
    Public Function InitializeNetshInterfaceAddInterfaceData() As MyListviewItemsStruct
        '********** Netsh interface Add interface FORM  *****************************************
        'Define what will be shown in the listview of the Form dedicated to display the options of this module
        ''''''' Define what will be shown in the listview of the Form dedicated to display the options of this module----------------
        With InitializeNetshInterfaceAddInterfaceData
            ' Count has to be set before the ReDim, which sizes the array from it: 3 gives slots 0
            ' to 2. Every Item(n) assignment below must stay within that range.
            .Count = 3
            ReDim .Item(InitializeNetshInterfaceAddInterfaceData.Count - 1)
            .ExtractDataOfSelectedItemOnly = False

            '****************EndOfBranch is MANDATORY *******************************************

            .IsEndOfBranch = True
            '****************EndOfBranch is MANDATORY *******************************************
            .CurrentlySelectedItem = -1
            '************************************************************************
            'the item below will be use to know in what MENULVL2 branch we are in when the user will be on the leaf level of netsh scripting
            .ParentName = "Netsh interface Add interface"
            ' Re-created with New before each option, so no field set for one option, such as
            ' IsRequired, carries into the next.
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
                ' Only Name is required. Type may be left unset.
                .IsRequired = True
                ' SyntaxID runs 6, 7, 8 across the three options of this form.
                .SyntaxID = 6
            End With
            InitializeNetshInterfaceAddInterfaceData.Item(0) = templateListviewItem
            '==================================================================
            '==================================================================
            templateListviewItem = New MyListviewItemStruct
            With templateListviewItem
                '************ Index represents where the item will be located in relation to the others 
                .Index = 1
                .NameText = "Type"
                .Switch = "type="
                .InputControlType = InputControlTypeEnum.ComboBox
                '#######################################################
                ReDim templateListviewItem.ComboboxItems.Item(0)
                templateListviewItem.ComboboxItems.Count = 1
                '-------------------------------------------------------
                '1st
                templateListviewItem.ComboboxItems.Item(0).NameText = "Full"
                templateListviewItem.ComboboxItems.Item(0).Switch = "full"
                '#######################################################

                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With
            InitializeNetshInterfaceAddInterfaceData.Item(1) = templateListviewItem
            '==================================================================
            '==================================================================
            templateListviewItem = New MyListviewItemStruct
            With templateListviewItem
                '************ Index represents where the item will be located in relation to the others 
                .Index = 2
                .NameText = "Help"
                ' Help sets no InputControlType, so it keeps the default enum value. IsHelpItem
                ' and the help colour mark it instead.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
            InitializeNetshInterfaceAddInterfaceData.Item(2) = templateListviewItem
            '==================================================================
        End With
    End Function
End Module
