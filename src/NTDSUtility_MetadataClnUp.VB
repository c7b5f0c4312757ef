Option Compare Text
Friend Module NTDSUtility_MetadataClnUp

    Public Function InitializeNTDSUtilityMetadataClnUpData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(7) {}
        data.Count = 8
        data.ExtractDataOfSelectedItemOnly = True
        data.CurrentlySelectedItem = -1
        data.Item(0).NameText = "MetadatClnUp->>"
        data.Item(0).Switch = "Metadata cleanup"   'This switch is actually Syn 1
        data.Item(0).SyntaxID = 1
        data.Item(0).Index = 0
        data.Item(0).IsLeaf = True
        data.Item(0).ExecuteOnDBLClick = True

        data.Item(1).NameText = "Connections"
        data.Item(1).Switch = "Connections"
        data.Item(1).SyntaxID = 1
        data.Item(1).Index = 1
        data.Item(1).ExecuteOnDBLClick = True
        data.Item(1).SubListviewItems = NTDSUtilityConfigSettingsConnections.InitializeNTDSUtilityConfigSettingsConnectionsData()


        data.Item(2).NameText = "Help"
        data.Item(2).Switch = "Help"
        data.Item(2).SyntaxID = 1
        data.Item(2).Index = 2
        data.Item(2).IsLeaf = True
        data.Item(2).ExecuteOnDBLClick = True


        data.Item(3).NameText = "RemSelDomain"
        data.Item(3).Switch = "Remove selected domain"
        data.Item(3).SyntaxID = 1
        data.Item(3).Index = 3
        data.Item(3).ExecuteOnDBLClick = True
        data.Item(3).IsLeaf = True

        data.Item(4).NameText = "RemSelNmCont"
        data.Item(4).Switch = "Remove selected Naming Context"
        data.Item(4).SyntaxID = 1
        data.Item(4).Index = 4
        data.Item(4).IsLeaf = True
        data.Item(4).ExecuteOnDBLClick = True

        data.Item(5).NameText = "RemSelServer"
        data.Item(5).Switch = "Remove selected server"
        data.Item(5).SyntaxID = 1
        data.Item(5).Index = 5
        data.Item(5).ExecuteOnDBLClick = True
        data.Item(5).IsLeaf = True

        data.Item(6).NameText = "SelectOpTarget"
        data.Item(6).Switch = "Select operation target"
        data.Item(6).SyntaxID = 1
        data.Item(6).Index = 6
        data.Item(6).ExecuteOnDBLClick = True
        data.Item(6).SubListviewItems = NTDSUtility_DomainMgmt_SelOpTarget.InitializeNTDSUtilityDomainMgmtSelOpTargetData()

        data.Item(7).NameText = "<<- Quit"
        data.Item(7).Switch = "Quit"
        data.Item(7).SyntaxID = 1
        data.Item(7).Index = 7
        data.Item(7).ExecuteOnDBLClick = True
        data.Item(7).IsLeaf = True

        Return data

    End Function

End Module
