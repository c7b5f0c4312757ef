' Sets up the list-view description for netsh WINS server set pushparameters and returns it
' through the function name. A required State combo leads, followed by StartUp and AddChange
' combos, an Update text box, and Help in the last slot. Every parameter item except Update uses
' item group 1's background colour.
Option Compare Text

Module WINS_Server_Set_PushParameters
    Function InitializeNetshWINSServerSetPushParametersData() As Form1.MyListviewItemsStruct
        ' Five items fill indices 0 to 4; Count and ReDim's upper bound must move together.
        InitializeNetshWINSServerSetPushParametersData.Count = 5
        ReDim InitializeNetshWINSServerSetPushParametersData.Item(4)
        InitializeNetshWINSServerSetPushParametersData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshWINSServerSetPushParametersData.IsEndOfBranch = True
        InitializeNetshWINSServerSetPushParametersData.CurrentlySelectedItem = -1
        InitializeNetshWINSServerSetPushParametersData.ParentName = "Netsh WINS Server Set PushParameters"


        With InitializeNetshWINSServerSetPushParametersData.Item(0)
            .Index = 0
            .NameText = "State"
            .Switch = "state="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            ' State is the only item marked required; the rest leave IsRequired at its default.
            .IsRequired = True
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                ' Entry 0 pairs value '0' with not using persistent connections, and entry 1 pairs
                ' '1' with using them.
                .Item(0).NameText = "Dont use persistent connections with push partners"
                .Item(0).Switch = "0"

                .Item(1).NameText = "Use persistent connections with push partners"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PushParameters_state_push ''state
        End With

        With InitializeNetshWINSServerSetPushParametersData.Item(1)
            .Index = 1
            .NameText = "StartUp"
            ' The Switch is 'strtup=' while the label reads StartUp, so renaming the label does
            ' not touch the switch text.
            .Switch = "strtup="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                .Item(0).NameText = "Dont start push replication at startup (default)"
                .Item(0).Switch = "0"

                .Item(1).NameText = "Start push replication at startup"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PushParameters_strtup_push ''strtup
        End With

        With InitializeNetshWINSServerSetPushParametersData.Item(2)
            .Index = 2
            .NameText = "AddChange"
            .Switch = "addchange="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                ' The AddChange labels begin with their own value, '0-' and '1-', unlike the other
                ' combos in this file, whose labels omit it.
                .Item(0).NameText = "0-Dont trigger replication on address change (default)"
                .Item(0).Switch = "0"

                .Item(1).NameText = "1-Trigger replication upon address change"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PushParameters_addchange ''addchange
        End With

        With InitializeNetshWINSServerSetPushParametersData.Item(3)
            .Index = 3
            .NameText = "Update"
            .Switch = "update="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            ' Update alone uses globalItemGroup_3_BackgroundColoR_ rather than group 1, so its
            ' colour differs from its neighbours'.
            .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PushParameters_update ''update
        End With

        'Help Item
        With InitializeNetshWINSServerSetPushParametersData.Item(4)
            ' Help stays at the last index, 4 = Count-1. It takes no input control and uses
            ' IsHelpItem and ExecuteOnDBLClick instead.
            .Index = 4
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PushParameters_help
        End With


    End Function

End Module
