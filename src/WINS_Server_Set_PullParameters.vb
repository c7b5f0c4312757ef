' Defines the parameter list for netsh WINS server set pullparameters and returns it through the
' function name. Slot 0 is the required State combo and slot 1 a StartUp combo. Slots 2 to 4 are
' the free-text Start, Interval and Retry fields, and slot 5 is the Help entry. The array size,
' Count and every .Index are set by hand and must agree.
Option Compare Text

Module WINS_Server_Set_PullParameters
    Function InitializeNetshWINSServerSetPullParametersData() As Form1.MyListviewItemsStruct
        InitializeNetshWINSServerSetPullParametersData.Count = 6
        ' ReDim takes the upper bound, not the length, so Item(5) with Count 6 gives slots 0
        ' through 5.
        ReDim InitializeNetshWINSServerSetPullParametersData.Item(5)
        InitializeNetshWINSServerSetPullParametersData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshWINSServerSetPullParametersData.IsEndOfBranch = True
        InitializeNetshWINSServerSetPullParametersData.CurrentlySelectedItem = -1
        InitializeNetshWINSServerSetPullParametersData.ParentName = "Netsh WINS Server Set PullParameters"


        With InitializeNetshWINSServerSetPullParametersData.Item(0)
            .Index = 0
            .NameText = "State"
            .Switch = "state="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            ' State is the only required item here; StartUp and the text fields leave IsRequired
            ' at its default.
            .IsRequired = True
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                ' Entry 0 pairs with Switch '0' and entry 1 with '1'. Swapping the entries changes
                ' which label goes with which value.
                .Item(0).NameText = "Dont use persistent connections with pull partners"
                .Item(0).Switch = "0"

                .Item(1).NameText = "Use persistent connections with pull partners"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullParameters_state_c2 ''state
        End With


        With InitializeNetshWINSServerSetPullParametersData.Item(1)
            .Index = 1
            .NameText = "StartUp"
            ' The Switch is 'strtup=' while NameText is 'StartUp'. The label and the switch text
            ' are separate, so renaming one leaves the other unchanged.
            .Switch = "strtup="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                ' Here entry 0, with value '0', carries the (default) label.
                .Item(0).NameText = "Dont start pull replication at startup (default)"
                .Item(0).Switch = "0"

                .Item(1).NameText = "Start pull replication at startup"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullParameters_strtup_c2 ''strtup
        End With

        With InitializeNetshWINSServerSetPullParametersData.Item(2)
            .Index = 2
            .NameText = "Start"
            .Switch = "start="
            ' Start, Interval and Retry are text boxes with no required flag and no value check in
            ' this definition.
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullParameters_start ''start
        End With

        With InitializeNetshWINSServerSetPullParametersData.Item(3)
            .Index = 3
            .NameText = "Interval"
            .Switch = "interval="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullParameters_interval ''interval
        End With

        With InitializeNetshWINSServerSetPullParametersData.Item(4)
            .Index = 4
            .NameText = "Retry"
            .Switch = "retry="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullParameters_retry ''retry
        End With

        'Help Item
        With InitializeNetshWINSServerSetPullParametersData.Item(5)
            ' Help stays last, at index 5 = Count-1. It has no input control and relies on
            ' IsHelpItem and ExecuteOnDBLClick.
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullParameters_help
        End With


    End Function

End Module
