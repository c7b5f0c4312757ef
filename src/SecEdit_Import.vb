' Builds the seven option rows under the Import action. The rows, colour groups, switches and
' SyntaxID sequence 3 through 9 match the Configure list row for row. The one difference is that
' SecurityTemplateFileName is also required here, giving two required rows. Help comes last in its
' own colour, and the list is flagged as the end of a branch with CurrentlySelectedItem at -1.
Option Compare Text

Module SecEdit_Import
    Public Function InitializeSecEditImportData() As Form1.MyListviewItemsStruct
        ' Upper bound 6 gives seven elements, and Count 7 below has to agree.
        Dim SecEdit_Import_Item(6) As Form1.MyListviewItemStruct

        With SecEdit_Import_Item(0)
            .Index = 0
            .NameText = "DBFileName"
            .Switch = "/db"
            .InputControlType = 1
            .QuoteIfSpace = True
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With

        With SecEdit_Import_Item(1)
            .Index = 1
            .NameText = "SecurityTemplateFileName"
            .Switch = "/cfg"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            ' Template is required here, unlike in the Configure list.
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With SecEdit_Import_Item(2)
            .Index = 2
            .NameText = "Overwrite"
            .Switch = "/overwrite"
            ' Overwrite and QuietMode use input type 2 and, unlike the path rows, set no
            ' QuoteIfSpace.
            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 5
        End With


        With SecEdit_Import_Item(3)
            .Index = 3
            .NameText = "SecurityAreasToApply"
            .Switch = "/areas"
            .InputControlType = 1
            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 6
        End With

        With SecEdit_Import_Item(4)
            .Index = 4
            .NameText = "LogFileName"
            .Switch = "/log"
            ' Log is the only row browsed with SaveFileDialog; the database and template rows use
            ' OpenFileDialog.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 7
        End With

        With SecEdit_Import_Item(5)
            .Index = 5
            .NameText = "QuietMode"
            .Switch = "/quiet"
            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 8
        End With

        With SecEdit_Import_Item(6)
            .Index = 6
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With

        ' ExtractDataOfSelectedItemOnly is False here, as in the Configure, Export, GenerateRB and
        ' Validate lists, while the top-level SecEdit list sets it True.
        Dim SecEdit_Import As New Form1.MyListviewItemsStruct With {
            .Count = 7,
            .Item = SecEdit_Import_Item,
            .ExtractDataOfSelectedItemOnly = False,
            .IsEndOfBranch = True,
            .CurrentlySelectedItem = -1
        }

        Return SecEdit_Import

    End Function
End Module
