' Builds the two rows under the Validate action: a required template file and Help.
Option Compare Text

Module SecEdit_Validate
    Public Function InitializeSecEditValidateData() As Form1.MyListviewItemsStruct
        Dim SecEdit_Validate_Item(1) As Form1.MyListviewItemStruct

        ' This row sets no Switch, so it keeps the field's default, unlike every row in the
        ' Configure, Export, GenerateRB and Import lists. It is required and browsed with
        ' OpenFileDialog.
        With SecEdit_Validate_Item(0)
            .Index = 0
            .NameText = "SecurityTemplateFileName"
            .InputControlType = 1
            .QuoteIfSpace = True
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With


        With SecEdit_Validate_Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 4
        End With

        ' Count 2 matches the array's upper bound of 1.
        Dim SecEdit_Validate As New Form1.MyListviewItemsStruct With {
            .Count = 2,
            .Item = SecEdit_Validate_Item,
            .ExtractDataOfSelectedItemOnly = False,
            .IsEndOfBranch = True,
            .CurrentlySelectedItem = -1
        }

        Return SecEdit_Validate

    End Function
End Module
