Option Compare Text

Imports CommandXpress.Form1

''' <summary>
''' Process-wide settings shared by every form. All fields here are public and writable, so any
''' change is seen at once by every reader.
''' </summary>
Module structures

    ''' <summary>
    ''' These three switches start on. The four below start off.
    ''' </summary>
    Public globalEnableAutocomplete_ As Boolean = True
    Public globalEnableAutoQuotePadding_ As Boolean = True
    Public globalEnableSwitchExclusivityProcessing_ As Boolean = True
    Public globalLoadItemDataFromTreeIntoControls_ As Boolean = False
    Public globalProcessItemsExclusivity_ As Boolean = False
    Public globalProcessItemsColors_ As Boolean = False
    Public globalBuildCommandString_ As Boolean = False

    Public globalReadOnlyItemForegroundColor_ As Color = color.White
    Public globalListviewsBackgroundColor_ As Color = color.DarkSlateGray
    Public globalSelectionForegroundColor_ As Color = color.White
    Public globalSelectionBackgroundColor_ As Color = color.Blue
    Public globaldefaultItemForegroundColor_ As Color = color.Black
    Public globaldefaultItemBackgroundColor_ As Color = color.White
    Public globalDisabledForegroundColor_ As Color = color.White
    Public globalDisabledBackgroundColor_ As Color = color.Gray
    Public globalSetItemForegroundColor_ As Color = color.Red
    ''' <summary>
    ''' Color.Empty is not a real colour. Its IsEmpty is True, and it differs from every named
    ''' colour, including Transparent.
    ''' </summary>
    Public globalSetItemBackgroundColor_ As Color = Color.Empty
    ''' <summary>
    ''' Three-argument FromArgb gives an opaque colour with alpha 255. The same holds for the group
    ''' colours below.
    ''' </summary>
    Public globalReadOnlyItemBackgroundColor_ As Color = color.FromArgb(0,90,0)
    Public globalItemGroup_1_BackgroundColoR_ As Color = Color.FromArgb(255,255,222)
    Public globalItemGroup_2_BackgroundColoR_ As Color = Color.FromArgb(220,255,207)
    Public globalItemGroup_3_BackgroundColoR_ As Color = Color.FromArgb(204,240,230)
    Public globalItemGroup_4_BackgroundColoR_ As Color = Color.FromArgb(222,229,255)
    Public globalItemGroup_5_BackgroundColoR_ As Color = Color.FromArgb(234,208,251)
    Public globalItemGroup_6_BackgroundColoR_ As Color = Color.FromArgb(255,225,225)
    Public globalHelpItemBackgroundColor_ As Color = color.Yellow
    Public globalOldOutputTextColor_ As Color = color.DarkGray

    Public globalcommandrootForegroundColor_ As Color = color.SkyBlue
    Public globalcommandswitchForegroundColor_ As Color = Color.FromArgb(255,180,180)

    ''' <summary>
    ''' These have no initialiser, so they stay Nothing until something assigns them.
    ''' </summary>
    Public globalDHCPServer_ As String
    Public globalDHCPMscope_ As String
    Public globalDHCPScope_ As String
    Public globalNetshRemoteMachine_ As String
      
    Public yesNoCombo_ As MyComboBoxItemsStruct 
    Public onOffCombo_ As MyComboBoxItemsStruct 
    Public enableDisableCombo_ As MyComboBoxItemsStruct 
    Public enabledDisabledCombo_ As MyComboBoxItemsStruct 

    Public helpIteM1_ As MyListviewItemStruct 

    Public globalApplicationName_ As String = "CommandXpress"
    Public globalDisplayToUserDontShowAgain_ As Boolean = False

    ''' <summary>
    ''' Starts at the top level, 0.
    ''' </summary>
    Public golbalMyListviewLevel_ As Integer = 0

    ''' <summary>
    ''' Slots (SyntaxID) of the netsh DHCP server scope lists: the scope's subcommands after the
    ''' Scope entry (4), their keywords, then the parameters of a show command, help last.
    ''' </summary>
    Enum SyntaxId
        Group0Command = 6
        Group1Command = 7
        parameter = 8
        Group1Parameter = 9
        Group2Parameter = 10
        SpecialSwitch = 11
    End Enum

    ''' <summary>
    ''' Slots (SyntaxID) named by the netsh tree modules. The WINS server set commands: parameters
    ''' from 6 in the order of each list, after the set keyword (5), help last.
    ''' </summary>
    Enum synTaxIDenum
        netsh_WINS_S_S_PeriodicDBChecking_state = 6
        netsh_WINS_S_S_PeriodicDBChecking_maxrec = 7
        netsh_WINS_S_S_PeriodicDBChecking_checkagainst = 8
        netsh_WINS_S_S_PeriodicDBChecking_checkevery = 9
        netsh_WINS_S_S_PeriodicDBChecking_start = 10
        netsh_WINS_S_S_PeriodicDBChecking_help = 11
        netsh_WINS_S_S_PGMode_mode = 6
        netsh_WINS_S_S_PGMode_help = 7
        netsh_WINS_S_S_PullParameters_state_c2 = 6
        netsh_WINS_S_S_PullParameters_strtup_c2 = 7
        netsh_WINS_S_S_PullParameters_start = 8
        netsh_WINS_S_S_PullParameters_interval = 9
        netsh_WINS_S_S_PullParameters_retry = 10
        netsh_WINS_S_S_PullParameters_help = 11
        netsh_WINS_S_S_PullPartnerConfig_state_cd = 6
        netsh_WINS_S_S_PullPartnerConfig_server_c_ip = 7
        netsh_WINS_S_S_PullPartnerConfig_start = 8
        netsh_WINS_S_S_PullPartnerConfig_interval = 9
        netsh_WINS_S_S_PullPartnerConfig_help = 10
        netsh_WINS_S_S_PushParameters_state_push = 6
        netsh_WINS_S_S_PushParameters_strtup_push = 7
        netsh_WINS_S_S_PushParameters_addchange = 8
        netsh_WINS_S_S_PushParameters_update = 9
        netsh_WINS_S_S_PushParameters_help = 10
        netsh_WINS_S_S_PushPartnerConfig_state_cd = 6
        netsh_WINS_S_S_PushPartnerConfig_server_c_ip = 7
        netsh_WINS_S_S_PushPartnerConfig_update = 8
        netsh_WINS_S_S_PushPartnerConfig_help = 9
        netsh_WINS_S_S_ReplicateFlag_state_replicateflag = 6
        netsh_WINS_S_S_ReplicateFlag_help = 7
        netsh_WINS_S_S_StartVersion_version = 6
        netsh_WINS_S_S_StartVersion_help = 7
        ' The slot of a netsh sub-command list below its context's action (ras diagnostics show,
        ' ras ip add and delete), whose options start at 7.
        listviewitem = 6
    End Enum

    ''' <summary>
    ''' SyntaxID slots of the netsh routing ip ospf delete, set and dump lists: the subcommand
    ''' (area, interface, ...) takes the first, after the ospf entry's 5; its values follow.
    ''' </summary>
    Public Const FIRST_PARAMETER_SYNTAX_ID As Integer = 6
    Public Const SECOND_PARAMETER_SYNTAX_ID As Integer = 7
    Public Const THIRD_PARAMETER_SYNTAX_ID As Integer = 8
    Public Const FOURTH_PARAMETER_SYNTAX_ID As Integer = 9
    Public Const FIFTH_PARAMETER_SYNTAX_ID As Integer = 10
    Public Const SIXTH_PARAMETER_SYNTAX_ID As Integer = 11
    Public Const EIGHTH_PARAMETER_SYNTAX_ID As Integer = 13

    ''' <summary>
    ''' Command-line slots of the ntdsutil menus: a menu entry takes the root slot, and an input
    ''' group's bare value and its switch follow it, as the other authoritative restore inputs do.
    ''' </summary>
    Enum CommandSyntaxList
        ItemSyntax = 1
        TextItemSyntax = 4
        SwitchItemSyntax = 5
    End Enum

    ''' <summary>
    ''' Command-line slots (SyntaxID) of the Net option lists: net is 1, the sub-command and its
    ''' "help" switch 2, a branch such as Print Job or Share Create 3, the options after them.
    ''' </summary>
    Enum enumSyntaxTypeID
        StandardHelpSwitch_1 = 2
        NetHelpMsg_1_SWITCH_TextBox = 3
        NetLocalGro_1_SWITCH_TextBox = 3
        NetLocalGro_2_SWITCH_TextBox = 4
        NetLocalGro_5_SWITCH_Checkbox = 5
        NetLocalGro_6_SWITCH_TextBox = 6
        NetLocalGro_7_SWITCH_Checkbox = 7
        NetLocalGro_8_SWITCH_Checkbox = 8
        NetName_4_SWITCH_Help = 2
        NetName_1_SWITCH_TextBox = 3
        NetName_2_SWITCH_Checkbox = 4
        NetName_3_SWITCH_Checkbox = 5
        NetPause_1_SWITCH_TextBox = 3
        NetPrint_1_BRANCH = 3
        NetPrint_2_BRANCH = 3
        NetPrintJo_4_SWITCH_TextBox = 4
        NetPrintJo_5_SWITCH_TextBox = 5
        NetPrintJo_6_SWITCH_Combobox = 6
        NetPrintQu_4_SWITCH_TextBox = 4
        NetSend_6_SWITCH_Help = 2
        NetSend_1_SWITCH_TextBox = 3
        NetSend_2_SWITCH_Checkbox = 4
        NetSend_3_SWITCH_CheckboxWithTextbox_Concatenate = 5
        NetSend_4_SWITCH_Checkbox = 6
        NetSend_5_SWITCH_TextBox = 7
        NetSession_1_SWITCH_TextBox = 3
        NetSession_2_SWITCH_Checkbox = 4
        NetShare_6_SWITCH_TextBox = 4
        NetShare_23_SWITCH_TextBox = 5
        NetShare_26_SWITCH_TextBox = 6
        NetShare_27_SWITCH_Checkbox = 7
        NetShare_28_SWITCH_TextBox = 8
        NetShare_29_SWITCH_Combobox = 9
        NetShare_11_SWITCH_TextBox = 4
        NetShare_12_SWITCH_Checkbox = 5
    End Enum

    ''' <summary>
    ''' Slots of the netsh diag ping option lists, after the ping target at 4: the typed value,
    ''' then help.
    ''' </summary>
    Enum SyntaxKeys
        NetCommand_Parameter_ = 5
        Switch_ = 6
    End Enum

End Module

''' <summary>
''' The CurrentlySelectedItem value of a list with nothing selected.
''' </summary>
Module appinfo_
    Public Const NOSELECTEDINDEX As Integer = -1
End Module
