' Builds the six option rows under the GenerateRB action: database, template, rollback file, log,
' quiet mode and Help. Three rows are required here (database, template and rollback file), more
' than in the Configure, Import, Export or Validate lists. Colours group the two input files, then
' the rollback file alone, then log and quiet, with Help last in its own colour. SyntaxID runs 3
' through 8.
Option Compare Text

Module SecEdit_GenerateRB
    Public Function InitializeSecEditGenerateRBData() As Form1.MyListviewItemsStruct
        ' Upper bound 5 gives six elements, matching Count 6 below. The Overwrite and
        ' SecurityAreasToApply rows of Configure and Import are absent here.
        Dim SecEdit_GenerateRB_Item(5) As Form1.MyListviewItemStruct

        With SecEdit_GenerateRB_Item(0)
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


        With SecEdit_GenerateRB_Item(1)
            .Index = 1
            .NameText = "SecurityTemplateFileName"
            .Switch = "/cfg"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With


        With SecEdit_GenerateRB_Item(2)
            .Index = 2
            .NameText = "RollBackFileName"
            .Switch = "/rbk"
            ' RollBackFileName is required and browsed with OpenFileDialog, like the database and
            ' template rows.
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .IsRequired = True
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 5
        End With


        With SecEdit_GenerateRB_Item(3)
            .Index = 3
            .NameText = "LogFileName"
            .Switch = "/log"
            ' Log is the only row browsed with SaveFileDialog.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 6
        End With


        With SecEdit_GenerateRB_Item(4)
            .Index = 4
            .NameText = "QuietMode"
            .Switch = "/quiet"
            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 7
        End With


        With SecEdit_GenerateRB_Item(5)
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            ' Help sets no input type or dialog and is marked with IsHelpItem and double-click
            ' execution.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With


        Dim SecEdit_GenerateRB As New Form1.MyListviewItemsStruct With {
            .Count = 6,
            .Item = SecEdit_GenerateRB_Item,
            .ExtractDataOfSelectedItemOnly = False,
            .IsEndOfBranch = True,
            .CurrentlySelectedItem = -1
        }

        Return SecEdit_GenerateRB

    End Function
End Module
