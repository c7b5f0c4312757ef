Option Compare Text
Friend Module NTDSUtility_LDAPPolicies

    Public Function InitializeNTDSUtilityLDAPPoliciesData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(8) {}
        data.Count = 9
        data.ExtractDataOfSelectedItemOnly = True
        data.CurrentlySelectedItem = -1
        data.Item(0).NameText = "LDAPPolicies->>"
        data.Item(0).Switch = "Ldap policies"   'This switch is actually Syn 1
        data.Item(0).SyntaxID = 1
        data.Item(0).Index = 0
        data.Item(0).IsLeaf = True
        data.Item(0).ExecuteOnDBLClick = True

        data.Item(1).NameText = "CancelChanges"
        data.Item(1).Switch = "Cancel Changes"
        data.Item(1).SyntaxID = 1
        data.Item(1).Index = 1
        data.Item(1).ExecuteOnDBLClick = True
        data.Item(1).IsLeaf = True

        data.Item(2).NameText = "CommitChanges"
        data.Item(2).Switch = "Commit Changes"
        data.Item(2).SyntaxID = 1
        data.Item(2).Index = 2
        data.Item(2).IsLeaf = True
        data.Item(2).ExecuteOnDBLClick = True

        data.Item(3).NameText = "Connections"
        data.Item(3).Switch = "Connections"
        data.Item(3).SyntaxID = 1
        data.Item(3).Index = 3
        data.Item(3).ExecuteOnDBLClick = True
        data.Item(3).SubListviewItems = NTDSUtilityConfigSettingsConnections.InitializeNTDSUtilityConfigSettingsConnectionsData()


        data.Item(4).NameText = "Help"
        data.Item(4).Switch = "Help"
        data.Item(4).SyntaxID = 1
        data.Item(4).Index = 4
        data.Item(4).ExecuteOnDBLClick = True

        data.Item(5).NameText = "List"
        data.Item(5).Switch = "List"
        data.Item(5).SyntaxID = 1
        data.Item(5).Index = 5
        data.Item(5).ExecuteOnDBLClick = True

        data.Item(6).NameText = "Set"
        data.Item(6).Switch = "Set"
        data.Item(6).SyntaxID = 1
        data.Item(6).Index = 6
        data.Item(6).ExecuteOnDBLClick = True
        data.Item(6).SubListviewItems = NTDSUtility_LDAPPolicies_Set.InitializeNTDSUtilityLDAPPoliciesSetData()

        data.Item(7).NameText = "ShowValues"
        data.Item(7).Switch = "Show values"
        data.Item(7).SyntaxID = 1
        data.Item(7).Index = 7
        data.Item(7).ExecuteOnDBLClick = True
        data.Item(7).IsLeaf = True

        data.Item(8).NameText = "<<- Quit"
        data.Item(8).Switch = "Quit"
        data.Item(8).SyntaxID = 1
        data.Item(8).Index = 8
        data.Item(8).ExecuteOnDBLClick = True

        Return data

    End Function

End Module

Friend Module NTDSUtility_LDAPPolicies_Set

    Public Function InitializeNTDSUtilityLDAPPoliciesSetData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(1) {}
        data.Count = 2
        data.ExtractDataOfSelectedItemOnly = False
        data.IsEndOfBranch = True
        data.CurrentlySelectedItem = -1


        With data.Item(0)
            .Index = 0
            .NameText = "Policy"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With

        With data.Item(1)
            .Index = 1
            .NameText = "Value"
            .Switch = "to"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With


        Return data

    End Function

End Module
