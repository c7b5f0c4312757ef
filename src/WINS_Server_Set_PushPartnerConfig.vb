' Describes netsh WINS server set pushpartnerconfig as a four-item list-view structure returned
' through the function name. It holds an optional State combo, the required ServerName/IP text
' box, an Update text box and a Help entry. Each item's .Index repeats its array slot, and Count
' must equal the ReDim bound plus one.
Option Compare Text

Module WINS_Server_Set_PushPartnerConfig
    Function InitializeNetshWINSServerSetPushPartnerConfigData() As Form1.MyListviewItemsStruct
        ' Count 4 with ReDim Item(3) gives slots 0 to 3; the Help item must stay in slot 3.
        InitializeNetshWINSServerSetPushPartnerConfigData.Count = 4
        ReDim InitializeNetshWINSServerSetPushPartnerConfigData.Item(3)
        InitializeNetshWINSServerSetPushPartnerConfigData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshWINSServerSetPushPartnerConfigData.IsEndOfBranch = True
        InitializeNetshWINSServerSetPushPartnerConfigData.CurrentlySelectedItem = -1
        InitializeNetshWINSServerSetPushPartnerConfigData.ParentName = "Netsh WINS Server Set PushPartnerConfig"


        With InitializeNetshWINSServerSetPushPartnerConfigData.Item(0)
            .Index = 0
            .NameText = "State"
            .Switch = "state="
            ' State is optional here. Its entries pair '0' with Disable and '1' with Enable, and
            ' the Enable label is marked (default).
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                .Item(0).NameText = "Disable"
                .Item(0).Switch = "0"

                .Item(1).NameText = "Enable (default)"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PushPartnerConfig_state_cd ''state
        End With

        With InitializeNetshWINSServerSetPushPartnerConfigData.Item(1)
            .Index = 1
            .NameText = "ServerName/IP"
            .Switch = "server="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' The server field is the only required item and takes either a name or an IP address
            ' in one text box.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PushPartnerConfig_server_c_ip ''server
        End With

        With InitializeNetshWINSServerSetPushPartnerConfigData.Item(2)
            .Index = 2
            .NameText = "Update"
            .Switch = "update="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' Unlike in pushparameters, Update here uses item group 1's background colour.
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PushPartnerConfig_update ''update
        End With


        'Help Item
        With InitializeNetshWINSServerSetPushPartnerConfigData.Item(3)
            ' Help sets no input control; IsHelpItem and ExecuteOnDBLClick mark it apart from the
            ' parameter items.
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PushPartnerConfig_help
        End With


    End Function

End Module
