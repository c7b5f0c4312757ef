Option Compare Text
Friend Module NTDSUtility_DomainMgmt

    Public Function InitializeNTDSUtilityDomainMgmtData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(14) {}
        data.Count = 15
        data.ExtractDataOfSelectedItemOnly = True
        data.CurrentlySelectedItem = -1
        data.Item(0).NameText = "DomainMgmt->>"
        data.Item(0).Switch = "Domain management"   'This switch is actually Syn 1
        data.Item(0).SyntaxID = 1
        data.Item(0).Index = 0
        data.Item(0).IsLeaf = True
        data.Item(0).ExecuteOnDBLClick = True

        data.Item(1).NameText = "AddNCReplica"
        data.Item(1).Switch = "Add NC Replica"
        data.Item(1).SyntaxID = 1
        data.Item(1).Index = 1
        data.Item(1).SubListviewItems = NTDSUtility_DomainMgmt_AddNCReplica.InitializeNTDSUtilityDomainMgmtAddNCReplicaData()

        data.Item(2).NameText = "Connections"
        data.Item(2).Switch = "Connections"
        data.Item(2).SyntaxID = 1
        data.Item(2).Index = 2
        data.Item(2).ExecuteOnDBLClick = True
        data.Item(2).SubListviewItems = NTDSUtilityConfigSettingsConnections.InitializeNTDSUtilityConfigSettingsConnectionsData()

        data.Item(3).NameText = "CreateNC"
        data.Item(3).Switch = "Create NC"
        data.Item(3).SyntaxID = 1
        data.Item(3).Index = 3
        data.Item(3).SubListviewItems = NTDSUtility_DomainMgmt_CreateNC.InitializeNTDSUtilityDomainMgmtCreateNCData()

        data.Item(4).NameText = "DeleteNC"
        data.Item(4).Switch = "Delete NC"
        data.Item(4).SyntaxID = 1
        data.Item(4).Index = 4
        data.Item(4).SubListviewItems = NTDSUtility_DomainMgmt_DeleteNC.InitializeNTDSUtilityDomainMgmtDeleteNCData()

        data.Item(5).NameText = "Help"
        data.Item(5).Switch = "Help"
        data.Item(5).SyntaxID = 1
        data.Item(5).Index = 5
        data.Item(5).ExecuteOnDBLClick = True
        data.Item(5).IsLeaf = True

        data.Item(6).NameText = "List"
        data.Item(6).Switch = "List"
        data.Item(6).SyntaxID = 1
        data.Item(6).Index = 6
        data.Item(6).ExecuteOnDBLClick = True
        data.Item(6).IsLeaf = True

        data.Item(7).NameText = "ListNCInfo"
        data.Item(7).Switch = "List NC Information"
        data.Item(7).SyntaxID = 1
        data.Item(7).Index = 7
        data.Item(7).SubListviewItems = NTDSUtility_DomainMgmt_ListNCInfo.InitializeNTDSUtilityDomainMgmtListNCInfoData()


        data.Item(8).NameText = "ListNCReplicas"
        data.Item(8).Switch = "List NC Replicas"
        data.Item(8).SyntaxID = 1
        data.Item(8).Index = 8
        data.Item(8).SubListviewItems = NTDSUtility_DomainMgmt_ListNCReplicas.InitializeNTDSUtilityDomainMgmtListNCReplicasData()

        data.Item(9).NameText = "Precreate"
        data.Item(9).Switch = "Precreate"
        data.Item(9).SyntaxID = 1
        data.Item(9).Index = 9
        data.Item(9).SubListviewItems = NTDSUtility_DomainMgmt_Precreate.InitializeNTDSUtilityDomainMgmtPrecreateData()

        data.Item(10).NameText = "RemNCReplica"
        data.Item(10).Switch = "Remove NC Replica"
        data.Item(10).SyntaxID = 1
        data.Item(10).Index = 10
        data.Item(10).SubListviewItems = NTDSUtility_DomainMgmt_RemNCReplica.InitializeNTDSUtilityDomainMgmtRemNCReplicaData()

        data.Item(11).NameText = "SelOpTarget"
        data.Item(11).Switch = "Select operation target"
        data.Item(11).SyntaxID = 1
        data.Item(11).Index = 11
        data.Item(11).ExecuteOnDBLClick = True
        data.Item(11).SubListviewItems = NTDSUtility_DomainMgmt_SelOpTarget.InitializeNTDSUtilityDomainMgmtSelOpTargetData()


        data.Item(12).NameText = "SetNCRefDomain"
        data.Item(12).Switch = "Set NC Reference Domain"
        data.Item(12).SyntaxID = 1
        data.Item(12).Index = 12
        data.Item(12).SubListviewItems = NTDSUtility_DomainMgmt_SetNCRefDomain.InitializeNTDSUtilityDomainMgmtSetNCRefDomainData()


        data.Item(13).NameText = "SetNCReplNotDelay"
        data.Item(13).Switch = "Set NC Replicate Notification delay"
        data.Item(13).SyntaxID = 1
        data.Item(13).Index = 13
        data.Item(13).SubListviewItems = NTDSUtility_DomainMgmt_SetNCReplNotDelay.InitializeNTDSUtilityDomainMgmtSetNCReplNotDelayData()


        data.Item(14).NameText = "<<- Quit"
        data.Item(14).Switch = "Quit"
        data.Item(14).SyntaxID = 1
        data.Item(14).Index = 14
        data.Item(14).ExecuteOnDBLClick = True

        Return data

    End Function

End Module

Friend Module NTDSUtility_DomainMgmt_SetNCReplNotDelay

    Public Function InitializeNTDSUtilityDomainMgmtSetNCReplNotDelayData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(2) {}
        data.Count = 3
        data.ExtractDataOfSelectedItemOnly = False
        data.IsEndOfBranch = True
        data.CurrentlySelectedItem = -1

        With data.Item(0)
            .Index = 0
            .NameText = "DirectoryPartitionDN"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With

        With data.Item(1)
            .Index = 1
            .NameText = "FirstDCNotificationOfChangesDelay(seconds)"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With data.Item(2)
            .Index = 2
            .NameText = "SubsequentDCsNotificationOfChangesDelay(seconds)"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With

        Return data

    End Function

End Module

Friend Module NTDSUtility_DomainMgmt_SetNCRefDomain

    Public Function InitializeNTDSUtilityDomainMgmtSetNCRefDomainData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(1) {}
        data.Count = 2
        data.ExtractDataOfSelectedItemOnly = False
        data.IsEndOfBranch = True
        data.CurrentlySelectedItem = -1


        With data.Item(0)
            .Index = 0
            .NameText = "ApplicationDirectoryPartitionDN"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With

        With data.Item(1)
            .Index = 1
            .NameText = "DomainDN"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With


        Return data

    End Function

End Module
