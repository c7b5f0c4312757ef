' Builds "Net use" as a branch rather than an option list: two entries, Connect/Disconnect and
' ConnHomeDir. Each one runs on double-click and carries a nested list from its own builder. It
' uses literal slot numbers and has no help entry.
Option Compare Text



Module Net_Use

    Public Function InitializeNetUseData() As Form1.MyListviewItemsStruct

        With InitializeNetUseData
            ' ReDim .Item(1) gives slots 0 and 1, which matches Count = 2 and the two indexes used
            ' below.
            ReDim .Item(1)

            .Count = 2

            'Added this due to virtuallistview mode
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            .ParentName = "Net Use"


            Dim lConnect_Disconnect, lConnhomedir As Form1.MyListviewItemStruct

            lConnect_Disconnect = New Form1.MyListviewItemStruct
            lConnect_Disconnect.Index = 0
            lConnect_Disconnect.NameText = "Connect/Disconnect"
            lConnect_Disconnect.SyntaxID = 3
            lConnect_Disconnect.ExecuteOnDBLClick = True
            ' The nested list is built here on every call, by InitializeNetUseConnectData;
            ' ConnHomeDir below does the same with its own builder.
            lConnect_Disconnect.SubListviewItems = InitializeNetUseConnectData()

            .Item(0) = lConnect_Disconnect

            lConnhomedir = New Form1.MyListviewItemStruct
            lConnhomedir.Index = 1
            lConnhomedir.NameText = "ConnHomeDir"
            lConnhomedir.SyntaxID = 3
            lConnhomedir.ExecuteOnDBLClick = True
            lConnhomedir.SubListviewItems = InitializeNetUseConnectHomeDirData()

            .Item(1) = lConnhomedir

        End With

    End Function  'FUNCTION InitializeNetUseData() AS Form1.MyListviewItemsStruct

End Module
