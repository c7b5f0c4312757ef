' Builds the six option rows under the Export action. It differs from the Configure and Import
' lists in several ways. There is no Overwrite or QuietMode row, and a MergedPolicy row sits in
' the first colour group. The log row moves into group two, and the template file, not the
' database, is the required row. SyntaxID runs 3 through 8 in row order.
Option Compare Text

Module SecEdit_Export
    Public Function InitializeSecEditExportData() As Form1.MyListviewItemsStruct
        ' Upper bound 5 gives six elements, matching Count 6 below.
        Dim SecEdit_Export_Item(5) As Form1.MyListviewItemStruct

        With SecEdit_Export_Item(0)
            .Index = 0
            .NameText = "DBFileName"
            .Switch = "/db"
            .InputControlType = 1
            .QuoteIfSpace = True
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With

        With SecEdit_Export_Item(1)
            .Index = 1
            .NameText = "MergedPolicy"
            .Switch = "/mergedpolicy"
            ' MergedPolicy takes input type 2, the type Configure and Import give Overwrite and
            ' QuietMode, and it has no dialog or quoting.
            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With SecEdit_Export_Item(2)
            .Index = 2
            .NameText = "SecurityTemplateFileName"
            .Switch = "/cfg"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            ' Only SecurityTemplateFileName is required here; DBFileName sets no IsRequired.
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With       

        With SecEdit_Export_Item(3)
            .Index = 3
            .NameText = "SecurityAreasToApply"
            .Switch = "/areas"
            .InputControlType = 1
            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 6
        End With

        With SecEdit_Export_Item(4)
            .Index = 4
            .NameText = "LogFileName"
            .Switch = "/log"
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 7
        End With

        With SecEdit_Export_Item(5)
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            ' Help leaves InputControlType and BrowseDialogType at their defaults and is flagged
            ' IsHelpItem.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        Dim SecEdit_Export As New Form1.MyListviewItemsStruct With {
            .Count = 6,
            .Item = SecEdit_Export_Item,
            .ExtractDataOfSelectedItemOnly = False,
            .IsEndOfBranch = True,
            .CurrentlySelectedItem = -1
        }

        Return SecEdit_Export

    End Function
End Module
