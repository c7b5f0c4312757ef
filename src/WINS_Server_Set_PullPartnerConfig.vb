' Builds the five-item list-view description for netsh WINS server set pullpartnerconfig, returned
' through the function name. Item 0 is an optional State combo and item 1 the required
' ServerName/IP text box. Items 2 and 3 are Start and Interval text boxes, and item 4 is Help.
' Count, the ReDim bound and each .Index must be changed together if an item is added.
Option Compare Text

Module WINS_Server_Set_PullPartnerConfig
    Function InitializeNetshWINSServerSetPullPartnerConfigData() As Form1.MyListviewItemsStruct
        ' Count 5 with ReDim Item(4) gives slots 0 to 4.
        InitializeNetshWINSServerSetPullPartnerConfigData.Count = 5
        ReDim InitializeNetshWINSServerSetPullPartnerConfigData.Item(4)
        InitializeNetshWINSServerSetPullPartnerConfigData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshWINSServerSetPullPartnerConfigData.IsEndOfBranch = True
        InitializeNetshWINSServerSetPullPartnerConfigData.CurrentlySelectedItem = -1
        InitializeNetshWINSServerSetPullPartnerConfigData.ParentName = "Netsh WINS Server Set PullPartnerConfig"


        With InitializeNetshWINSServerSetPullPartnerConfigData.Item(0)
            .Index = 0
            .NameText = "State"
            .Switch = "state="
            ' Unlike in the parameters commands, State here is not marked required; the required
            ' item is the server in slot 1.
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                .Item(0).NameText = "Disable"
                .Item(0).Switch = "0"

                ' '(default)' sits on entry 1, whose value is '1'. It is label text only, and
                ' nothing in this function preselects it.
                .Item(1).NameText = "Enable (default)"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullPartnerConfig_state_cd ''state
        End With

        With InitializeNetshWINSServerSetPullPartnerConfigData.Item(1)
            .Index = 1
            .NameText = "ServerName/IP"
            .Switch = "server="
            .InputControlType = InputControlTypeEnum.TextBox
            ' The server text box is the only required item. Names and IP addresses share this one
            ' free-text field, with no format check here.
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullPartnerConfig_server_c_ip ''server
        End With

        With InitializeNetshWINSServerSetPullPartnerConfigData.Item(2)
            .Index = 2
            .NameText = "Start"
            .Switch = "start="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullPartnerConfig_start ''start
        End With

        With InitializeNetshWINSServerSetPullPartnerConfigData.Item(3)
            .Index = 3
            .NameText = "Interval"
            ' Interval is free text; no unit or range is enforced in this definition.
            .Switch = "interval="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullPartnerConfig_interval ''interval
        End With


        'Help Item
        With InitializeNetshWINSServerSetPullPartnerConfigData.Item(4)
            ' Help closes the list at index 4 = Count-1 and uses the help background colour
            ' instead of item group 1.
            .Index = 4
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PullPartnerConfig_help
        End With


    End Function

End Module
