Module IIS_FTPSite

    Public Function InitializeIISFTPSiteData() As Form1.MyListviewItemsStruct
        Dim ItemsList As New Form1.MyListviewItemsStruct

        ReDim ItemsList.Item(7)
        ItemsList.Count = 8
        ItemsList.ExtractDataOfSelectedItemOnly = True
        ItemsList.CurrentlySelectedItem = -1

        ItemsList.Item(0).NameText = "Create"
        ItemsList.Item(0).Switch = "/create"
        ItemsList.Item(0).SyntaxID = 5
        ItemsList.Item(0).Index = 0
        ItemsList.Item(0).SubListviewItems = IIS_FTPSite_Create.InitializeIISFTPSiteCreateData()

        ItemsList.Item(1).NameText = "Delete"
        ItemsList.Item(1).Switch = "/delete"
        ItemsList.Item(1).SyntaxID = 5
        ItemsList.Item(1).Index = 1
        ItemsList.Item(1).SubListviewItems = IIS_FTPSite_Delete.InitializeIISFTPSiteDeleteData()

        ItemsList.Item(2).NameText = "GetADProp"
        ItemsList.Item(2).Switch = "/getadprop"
        ItemsList.Item(2).SyntaxID = 5
        ItemsList.Item(2).Index = 2
        ItemsList.Item(2).SubListviewItems = IIS_FTPSite_GetADProp.InitializeIISFTPSiteGetADPropData()

        ItemsList.Item(3).NameText = "Pause"
        ItemsList.Item(3).Switch = "/pause"
        ItemsList.Item(3).SyntaxID = 5
        ItemsList.Item(3).Index = 3
        ItemsList.Item(3).SubListviewItems = IIS_FTPSite_Pause.InitializeIISFTPSitePauseData()

        ItemsList.Item(4).NameText = "Query"
        ItemsList.Item(4).Switch = "/query"
        ItemsList.Item(4).SyntaxID = 5
        ItemsList.Item(4).Index = 4
        ItemsList.Item(4).ExecuteOnDBLClick = True
        ItemsList.Item(4).SubListviewItems = IIS_FTPSite_Query.InitializeIISFTPSiteQueryData()

        ItemsList.Item(5).NameText = "SetADProp"
        ItemsList.Item(5).Switch = "/setadprop"
        ItemsList.Item(5).SyntaxID = 5
        ItemsList.Item(5).Index = 5
        ItemsList.Item(5).SubListviewItems = IIS_FTPSite_SetADProp.InitializeIISFTPSiteSetADPropData()

        ItemsList.Item(6).NameText = "Start"
        ItemsList.Item(6).Switch = "/start"
        ItemsList.Item(6).SyntaxID = 5
        ItemsList.Item(6).Index = 6
        ItemsList.Item(6).SubListviewItems = IIS_FTPSite_Start.InitializeIISFTPSiteStartData()

        ItemsList.Item(7).NameText = "Stop"
        ItemsList.Item(7).Switch = "/stop"
        ItemsList.Item(7).SyntaxID = 5
        ItemsList.Item(7).Index = 7
        ItemsList.Item(7).SubListviewItems = IIS_FTPSite_Stop.InitializeIISFTPSiteStopData()

        Return ItemsList
    End Function

End Module
