' Builds the top-level list for the configuration commands: Copy, Export, Import and Save, each
' holding its switch and a child list built by its own initializer. Only Save is flagged
' ExecuteOnDBLClick, and its child list holds just the shared entries and a help entry.
Option Compare Text
Module IIS_Config

    Public Function InitializeIISConfigData() As Form1.MyListviewItemsStruct

        Dim IIS_Config_COLBUFF As Form1.MyListviewItemsStruct
        IIS_Config_COLBUFF = New Form1.MyListviewItemsStruct
        With IIS_Config_COLBUFF
            ' Upper bound 3 gives four slots, which matches Count 4; keep the two in step.
            ReDim .Item(3)
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            ' -1 is below slot 0, so no item starts selected.
            .CurrentlySelectedItem = -1

            .Item(0).NameText = "Copy"
            .Item(0).Switch = "/copy"
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            .Item(0).SubListviewItems = InitializeIISConfigCopyData()

            .Item(1).NameText = "Export"
            .Item(1).Switch = "/export"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeIISConfigExportData()

            .Item(2).NameText = "Import"
            .Item(2).Switch = "/import"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            .Item(2).SubListviewItems = InitializeIISConfigImportData()

            .Item(3).NameText = "Save"
            .Item(3).Switch = "/save"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).SubListviewItems = InitializeIISConfigSaveData()

        End With

        Return IIS_Config_COLBUFF

    End Function

End Module
