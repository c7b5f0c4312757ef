' Builds the two-item list-view description of netsh WINS server set replicateflag and returns it
' through the function name. It holds one required State combo and a Help entry. Count 2 matches
' the ReDim bound of 1, giving slots 0 and 1.
Option Compare Text

Module WINS_Server_Set_ReplicateFlag
    Function InitializeNetshWINSServerSetReplicateFlagData() As Form1.MyListviewItemsStruct
        InitializeNetshWINSServerSetReplicateFlagData.Count = 2
        ReDim InitializeNetshWINSServerSetReplicateFlagData.Item(1)
        InitializeNetshWINSServerSetReplicateFlagData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshWINSServerSetReplicateFlagData.IsEndOfBranch = True
        ' -1 is below the first slot, 0, so no item is selected at the start.
        InitializeNetshWINSServerSetReplicateFlagData.CurrentlySelectedItem = -1
        InitializeNetshWINSServerSetReplicateFlagData.ParentName = "Netsh WINS Server Set ReplicateFlag"


        With InitializeNetshWINSServerSetReplicateFlagData.Item(0)
            .Index = 0
            .NameText = "State"
            .Switch = "state="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            ' State is required and offers only two entries, '0' for replication off and '1' for
            ' replication on. Neither label is marked as a default.
            .IsRequired = True
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                .Item(0).NameText = "Disable (replication off)"
                .Item(0).Switch = "0"

                .Item(1).NameText = "Enable (replication on)"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_ReplicateFlag_state_replicateflag ''state
        End With


        'Help Item
        With InitializeNetshWINSServerSetReplicateFlagData.Item(1)
            ' Help sits at index 1 = Count-1, with the help colour and no input control.
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_ReplicateFlag_help
        End With

    End Function

End Module
