' Builds the option rows shown under the Configure action: database, template, overwrite, areas,
' log, quiet and a trailing Help row. The rows fall into three background colour groups of two,
' with Help in its own colour, and SyntaxID runs 3 through 9 in row order. The result is marked as
' the end of a branch, with CurrentlySelectedItem at -1.
Option Compare Text

Module SecEdit_Configure
    Public Function InitializeSecEditConfigureData() As Form1.MyListviewItemsStruct
        ' Upper bound 6 gives seven elements, so Count below must be kept at 7 to match.
        Dim SecEdit_Configure_Item(6) As Form1.MyListviewItemStruct

        With SecEdit_Configure_Item(0)
            .Index = 0
            .NameText = "DBFileName"
            .Switch = "/db"
            ' Path rows use InputControlType 1 with QuoteIfSpace, while the Overwrite and
            ' QuietMode rows use 2 without quoting.
            .InputControlType = 1
            .QuoteIfSpace = True
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            ' DBFileName is the only required row in this list.
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With

        With SecEdit_Configure_Item(1)
            .Index = 1
            .NameText = "SecurityTemplateFileName"
            .Switch = "/cfg"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With SecEdit_Configure_Item(2)
            .Index = 2
            .NameText = "Overwrite"
            .Switch = "/overwrite"
            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 5
        End With

        With SecEdit_Configure_Item(3)
            .Index = 3
            .NameText = "SecurityAreasToApply"
            .Switch = "/areas"
            .InputControlType = 1
            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 6
        End With

        With SecEdit_Configure_Item(4)
            .Index = 4
            .NameText = "LogFileName"
            .Switch = "/log"
            ' The log row is the only one here with SaveFileDialog; the database and template rows
            ' use OpenFileDialog.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 7
        End With

        With SecEdit_Configure_Item(5)
            .Index = 5
            .NameText = "QuietMode"
            .Switch = "/quiet"
            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 8
        End With


        With SecEdit_Configure_Item(6)
            .Index = 6
            .NameText = "Help"
            .Switch = "/?"
            ' Help sets neither InputControlType nor BrowseDialogType, so both stay at their
            ' defaults, and IsHelpItem marks it.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With


        Dim SecEdit_Configure As New Form1.MyListviewItemsStruct With {
            .Count = 7,
            .Item = SecEdit_Configure_Item,
            .ExtractDataOfSelectedItemOnly = False,
            .IsEndOfBranch = True,
            .CurrentlySelectedItem = -1
        }

        Return SecEdit_Configure

    End Function
End Module
