' Builds the top-level SecEdit list: seven action rows, each carrying its switch and, except Help,
' a nested list produced by the matching per-action initializer. Every call allocates a new item
' array and rebuilds each sub-list, so callers get a new array each time.
Option Compare Text

Module SecEdit
    Public Function InitializeSecEditData() As Form1.MyListviewItemsStruct
        ' The array has upper bound 6, so seven slots, matching Count 7. Unlike the per-action
        ' lists, this level sets ExtractDataOfSelectedItemOnly True. CurrentlySelectedItem starts
        ' at -1, which is not a valid slot.
        Dim SecEdit As New Form1.MyListviewItemsStruct With {
            .Item = New Form1.MyListviewItemStruct(6) {},
            .Count = 7,
            .ExtractDataOfSelectedItemOnly = True,
            .CurrentlySelectedItem = -1
        }

        SecEdit.Item(0).NameText = "Configure"
        SecEdit.Item(0).Switch = "/configure"
        SecEdit.Item(0).SyntaxID = 2
        SecEdit.Item(0).Index = 0
        ' Each row's Index equals its array slot, and all rows here share SyntaxID 2.
        SecEdit.Item(0).SubListviewItems = InitializeSecEditConfigureData()

        SecEdit.Item(1).NameText = "Analyze"
        SecEdit.Item(1).Switch = "/analyze"
        SecEdit.Item(1).SyntaxID = 2
        SecEdit.Item(1).Index = 1
        SecEdit.Item(1).SubListviewItems = InitializeSecEditAnalyzeData()

        SecEdit.Item(2).NameText = "Import"
        SecEdit.Item(2).Switch = "/import"
        SecEdit.Item(2).SyntaxID = 2
        SecEdit.Item(2).Index = 2
        SecEdit.Item(2).SubListviewItems = InitializeSecEditImportData()

        SecEdit.Item(3).NameText = "Export"
        SecEdit.Item(3).Switch = "/export"
        SecEdit.Item(3).SyntaxID = 2
        SecEdit.Item(3).Index = 3
        SecEdit.Item(3).SubListviewItems = InitializeSecEditExportData()

        SecEdit.Item(4).NameText = "Help"
        SecEdit.Item(4).Switch = "/?"
        SecEdit.Item(4).SyntaxID = 2
        SecEdit.Item(4).Index = 4
        ' Help alone gets no SubListviewItems; it is flagged IsLeaf and ExecuteOnDBLClick instead.
        SecEdit.Item(4).ExecuteOnDBLClick = True
        SecEdit.Item(4).IsLeaf = True

        SecEdit.Item(5).NameText = "Validate"
        SecEdit.Item(5).Switch = "/validate"
        SecEdit.Item(5).SyntaxID = 2
        SecEdit.Item(5).Index = 5
        SecEdit.Item(5).SubListviewItems = InitializeSecEditValidateData()

        SecEdit.Item(6).NameText = "GenerateRB"
        SecEdit.Item(6).Switch = "/generaterollback"
        SecEdit.Item(6).SyntaxID = 2
        SecEdit.Item(6).Index = 6
        SecEdit.Item(6).SubListviewItems = InitializeSecEditGenerateRBData()


        Return SecEdit

    End Function
End Module
