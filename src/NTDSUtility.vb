' Builds the static menu tree for a ListView front end, one Form1.MyListviewItemsStruct per level,
' where each entry pairs a short NameText label with a longer Switch string, starting from
' 'Ntdsutil' at the top. Menu levels list entries, and an entry that opens a deeper level stores
' that level in SubListviewItems. That field is filled by calling the child module's initializer
' while the parent is being built, so one call to InitializeNTDSUtilityData builds the whole tree
' at once. Input levels hold a single required field instead. In every level shown, nothing starts
' out selected, Count equals the array length, and each item's Index equals its array position.
Option Compare Text
Option Explicit On
Option Strict On
''' <summary>
''' Input level opened by the Popups entry of the top menu; the user fills its one field by picking
''' a value from onOffCombo_.
''' </summary>
Module NTDSUtility_Popups
    ''' <summary>
    ''' -1 lies outside the valid indexes 0 to Count-1, so it marks a level with nothing selected.
    ''' Each module in this file declares its own Private copy with the same value, so changing the
    ''' sentinel means changing every copy.
    ''' </summary>
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    ''' <summary>
    ''' Returns a one-item level. Menu levels set ExtractDataOfSelectedItemOnly True, while the
    ''' single-field levels like this one set it False.
    ''' </summary>
    Public Function InitializeNTDSUtilityPopupsData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilityPopupsData As Form1.MyListviewItemsStruct
        With NTDSUtilityPopupsData
            ' Count is set apart from the array, so it has to be kept equal to the ReDim bound
            ' plus one by hand: ReDim .Item(0) gives one element, so Count = 1.
            .Count = 1
            ReDim .Item(0)
            .ExtractDataOfSelectedItemOnly = False
            ' Only the single-field input levels set IsEndOfBranch. The menu levels leave it at
            ' its default.
            .IsEndOfBranch = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            With .Item(0)
                .Index = 0
                .NameText = "Setting"
                ' InputControlType 4 is used here with onOffCombo_. The VerboseMode group uses 5
                ' with yesNoCombo_, and plain text fields use 1, so the control type and the combo
                ' list should be changed together.
                .ComboBoxItems = onOffCombo_
                .InputControlType = 4
                .IsRequired = True
                ' Every single-field level in this file assigns this same PermanentBgColor value,
                ' so changing the global changes all of them together.
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID is 3 for every input field here except VersionNumber and
                ' FullyDistinguishedObjectName, which use 4. Menu entries all use 1.
                .SyntaxID = 3
            End With
            ' Returning from inside the With block is allowed. With only shortens member access,
            ' so the block does not need to close first.
            Return NTDSUtilityPopupsData
        End With
    End Function
End Module

''' <summary>
''' Roles menu level: a header entry, Connections, Help, the seize and transfer actions,
''' SelectOpTarget and Quit.
''' </summary>
Module NTDSUtility_Roles
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    ''' <summary>
    ''' Builds the Connections and SelectOpTarget sub-levels on every call, because their
    ''' initializers are invoked inline while the items are filled.
    ''' </summary>
    Public Function InitializeNTDSUtilityRolesData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilityRolesListview As Form1.MyListviewItemsStruct
        With NTDSUtilityRolesListview
            ' ReDim .Item(14) allocates indexes 0 through 14, so 15 entries, which matches Count =
            ' 15. To add an entry, raise both numbers and give the new item the next Index.
            ReDim .Item(14)
            .Count = 15
            ' Set True in each menu level and False in each input level.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            ' Each menu level opens with a header whose label ends in '->>' and whose Switch
            ' repeats the parent entry's Switch. Here that is 'Roles', the same as item 9 of the
            ' top level. Each menu level closes with a '<<- Quit' entry whose Switch is 'Quit'.
            .Item(0).NameText = "Roles->>" : .Item(0).Switch = "Roles" : .Item(0).SyntaxID = 1 : .Item(0).Index = 0 : .Item(0).IsLeaf = True : .Item(0).ExecuteOnDBLClick = True
            ' Connections takes its sub-level from NTDSUtilityConfigSettingsConnections, so any
            ' change to that initializer also shows up under Roles.
            .Item(1).NameText = "Connections" : .Item(1).Switch = "Connections" : .Item(1).SyntaxID = 1 : .Item(1).Index = 1 : .Item(1).ExecuteOnDBLClick = True : .Item(1).SubListviewItems = NTDSUtilityConfigSettingsConnections.InitializeNTDSUtilityConfigSettingsConnectionsData()
            .Item(2).NameText = "Help" : .Item(2).Switch = "Help" : .Item(2).SyntaxID = 1 : .Item(2).Index = 2 : .Item(2).IsLeaf = True : .Item(2).ExecuteOnDBLClick = True
            ' Each seize or transfer entry is an action: it is flagged IsLeaf and
            ' ExecuteOnDBLClick and has no sub-level. NameText holds the short label and Switch
            ' the full wording.
            .Item(3).NameText = "SeizeDomNM" : .Item(3).Switch = "Seize domain naming master" : .Item(3).SyntaxID = 1 : .Item(3).Index = 3 : .Item(3).ExecuteOnDBLClick = True : .Item(3).IsLeaf = True
            .Item(4).NameText = "SeizeIM" : .Item(4).Switch = "Seize infrastructure master" : .Item(4).SyntaxID = 1 : .Item(4).Index = 4 : .Item(4).IsLeaf = True : .Item(4).ExecuteOnDBLClick = True
            .Item(5).NameText = "SeizePDC" : .Item(5).Switch = "Seize PDC" : .Item(5).SyntaxID = 1 : .Item(5).Index = 5 : .Item(5).ExecuteOnDBLClick = True : .Item(5).IsLeaf = True
            .Item(6).NameText = "SeizeRIDM" : .Item(6).Switch = "Seize RID master" : .Item(6).SyntaxID = 1 : .Item(6).Index = 6 : .Item(6).ExecuteOnDBLClick = True : .Item(6).IsLeaf = True
            .Item(7).NameText = "SeizeSM" : .Item(7).Switch = "Seize schema master" : .Item(7).SyntaxID = 1 : .Item(7).Index = 7 : .Item(7).ExecuteOnDBLClick = True : .Item(7).IsLeaf = True
            ' SelectOpTarget gets its sub-level from the NTDSUtility_DomainMgmt_SelOpTarget
            ' initializer. Unlike the action entries, it is not flagged IsLeaf.
            .Item(8).NameText = "SelectOpTarget" : .Item(8).Switch = "Select operation target" : .Item(8).SyntaxID = 1 : .Item(8).Index = 8 : .Item(8).ExecuteOnDBLClick = True : .Item(8).SubListviewItems = NTDSUtility_DomainMgmt_SelOpTarget.InitializeNTDSUtilityDomainMgmtSelOpTargetData 'because event handling does not work on listview control, the easy solution was wrap all data for all items in group with appropriate subs.
            .Item(9).NameText = "TransfDomNM" : .Item(9).Switch = "Transfer domain naming master" : .Item(9).SyntaxID = 1 : .Item(9).Index = 9 : .Item(9).ExecuteOnDBLClick = True : .Item(9).IsLeaf = True
            .Item(10).NameText = "TransferIM" : .Item(10).Switch = "Transfer infrastructure master" : .Item(10).SyntaxID = 1 : .Item(10).Index = 10 : .Item(10).ExecuteOnDBLClick = True : .Item(10).IsLeaf = True
            .Item(11).NameText = "TransferPDC" : .Item(11).Switch = "Transfer PDC" : .Item(11).SyntaxID = 1 : .Item(11).Index = 11 : .Item(11).ExecuteOnDBLClick = True : .Item(11).IsLeaf = True
            .Item(12).NameText = "TransferRIDM" : .Item(12).Switch = "Transfer RID master" : .Item(12).SyntaxID = 1 : .Item(12).Index = 12 : .Item(12).ExecuteOnDBLClick = True : .Item(12).IsLeaf = True
            .Item(13).NameText = "TransferSM" : .Item(13).Switch = "Transfer schema master" : .Item(13).SyntaxID = 1 : .Item(13).Index = 13 : .Item(13).ExecuteOnDBLClick = True : .Item(13).IsLeaf = True
            ' The closing entry follows the Quit pattern described for the header, at the last
            ' index (14).
            .Item(14).NameText = "<<- Quit" : .Item(14).Switch = "Quit" : .Item(14).SyntaxID = 1 : .Item(14).Index = 14 : .Item(14).ExecuteOnDBLClick = True : .Item(14).IsLeaf = True
        End With
        Return NTDSUtilityRolesListview
    End Function
End Module

''' <summary>
''' Input level for the ConnToServer entry of SecAcctMgmt: one required text field named ServerName.
''' </summary>
Module NTDSUtility_SecAcctMgmt_ConnToServer
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    ''' <summary>
    ''' Same shape as every other single-field level: Count 1, one item at Index 0, required, shared
    ''' background and SyntaxID 3.
    ''' </summary>
    Public Function InitializeNTDSUtilitySecAcctMgmtConnToServerData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilitySecAcctMgmtConnToServerData As Form1.MyListviewItemsStruct
        With NTDSUtilitySecAcctMgmtConnToServerData
            .Count = 1
            ReDim .Item(0)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            With .Item(0)
                .Index = 0
                .NameText = "ServerName"
                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            Return NTDSUtilitySecAcctMgmtConnToServerData
        End With
    End Function
End Module

''' <summary>
''' Input level for the LogFile entry of SecAcctMgmt, asking for LogFileName in one required text
''' field.
''' </summary>
Module NTDSUtility_SecAcctMgmt_LogFile
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    ''' <summary>
    ''' Built fresh on each call because ReDim allocates a new one-element array every time.
    ''' </summary>
    Public Function InitializeNTDSUtilitySecAcctMgmtLogFileData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilitySecAcctMgmtLogFileData As Form1.MyListviewItemsStruct
        With NTDSUtilitySecAcctMgmtLogFileData
            .Count = 1
            ReDim .Item(0)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            With .Item(0)
                .Index = 0
                .NameText = "LogFileName"
                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            Return NTDSUtilitySecAcctMgmtLogFileData
        End With
    End Function
End Module

''' <summary>
''' Security account management menu level, headed by its own Switch, which matches item 10 of the
''' top level.
''' </summary>
Module NTDSUtility_SecAcctMgmt
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    Public Function InitializeNTDSUtilitySecAcctMgmtData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilitySecAcctMgmtData As Form1.MyListviewItemsStruct
        With NTDSUtilitySecAcctMgmtData
            ' ReDim .Item(6) gives indexes 0 to 6, so 7 entries, matching Count = 7.
            ReDim .Item(6)
            .Count = 7
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            .Item(0).NameText = "SecAcctMgmt->>" : .Item(0).Switch = "Security account management" : .Item(0).SyntaxID = 1 : .Item(0).Index = 0 : .Item(0).IsLeaf = True : .Item(0).ExecuteOnDBLClick = True
            ' CheckDuplSID and ClnUpDuplSID are plain actions: leaves that execute on
            ' double-click.
            .Item(1).NameText = "CheckDuplSID" : .Item(1).Switch = "Check duplicate SID" : .Item(1).SyntaxID = 1 : .Item(1).Index = 1 : .Item(1).ExecuteOnDBLClick = True : .Item(1).IsLeaf = True
            .Item(2).NameText = "ClnUpDuplSID" : .Item(2).Switch = "Cleanup duplicate SID" : .Item(2).SyntaxID = 1 : .Item(2).Index = 2 : .Item(2).IsLeaf = True : .Item(2).ExecuteOnDBLClick = True
            ' ConnToServer and LogFile are the only entries here that open an input sub-level.
            ' Unlike every other entry in this level, they set neither ExecuteOnDBLClick nor
            ' IsLeaf. The initializer is named without parentheses, which VB still treats as a
            ' call, so the sub-level is built right here.
            .Item(3).NameText = "ConnToServer" : .Item(3).Switch = "Connect to server" : .Item(3).SyntaxID = 1 : .Item(3).Index = 3 : .Item(3).SubListviewItems = NTDSUtility_SecAcctMgmt_ConnToServer.InitializeNTDSUtilitySecAcctMgmtConnToServerData
            .Item(4).NameText = "Help" : .Item(4).Switch = "Help" : .Item(4).SyntaxID = 1 : .Item(4).Index = 4 : .Item(4).IsLeaf = True : .Item(4).ExecuteOnDBLClick = True
            ' LogFile follows the same pattern as ConnToServer, pointing at the LogFileName input
            ' level.
            .Item(5).NameText = "LogFile" : .Item(5).Switch = "Log file" : .Item(5).SyntaxID = 1 : .Item(5).Index = 5 : .Item(5).SubListviewItems = NTDSUtility_SecAcctMgmt_LogFile.InitializeNTDSUtilitySecAcctMgmtLogFileData
            .Item(6).NameText = "<<-Quit" : .Item(6).Switch = "Quit" : .Item(6).SyntaxID = 1 : .Item(6).Index = 6 : .Item(6).ExecuteOnDBLClick = True : .Item(6).IsLeaf = True
        End With
        Return NTDSUtilitySecAcctMgmtData
    End Function
End Module

''' <summary>
''' Input level for ResetPwdOnSrv under SetDSRMPwd. It holds one required text field whose NameText
''' is 'DomainControler'.
''' </summary>
Module NTDSUtility_SetDSRMPwd_ResetPwdOnSrv
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    ''' <summary>
    ''' Follows the shared one-field layout, so any caller that handles the other text input levels
    ''' can handle this one unchanged.
    ''' </summary>
    Public Function InitializeNTDSUtilitySetDSRMPwdResetPwdOnSrvData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilitySetDSRMPwdResetPwdOnSrvData As Form1.MyListviewItemsStruct
        With NTDSUtilitySetDSRMPwdResetPwdOnSrvData
            .Count = 1
            ReDim .Item(0)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            With .Item(0)
                .Index = 0
                .NameText = "DomainControler"
                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            Return NTDSUtilitySetDSRMPwdResetPwdOnSrvData
        End With
    End Function
End Module

''' <summary>
''' Set DSRM Password menu level with four entries: header, Help, ResetPwdOnSrv and Quit.
''' </summary>
Module NTDSUtility_SetDSRMPwd
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    Public Function InitializeNTDSUtilitySetDSRMPwdData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilitySetDSRMPwdData As Form1.MyListviewItemsStruct
        With NTDSUtilitySetDSRMPwdData
            ' ReDim .Item(3) gives 4 slots, matching Count = 4. Quit sits at the last index, 3.
            ReDim .Item(3)
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            .Item(0).NameText = "SetDSRMPwd->>" : .Item(0).Switch = "Set DSRM Password" : .Item(0).SyntaxID = 1 : .Item(0).Index = 0 : .Item(0).IsLeaf = True : .Item(0).ExecuteOnDBLClick = True
            .Item(1).NameText = "Help" : .Item(1).Switch = "Help" : .Item(1).SyntaxID = 1 : .Item(1).Index = 1 : .Item(1).ExecuteOnDBLClick = True : .Item(1).IsLeaf = True
            ' ResetPwdOnSrv, like the SecAcctMgmt input entries, carries a sub-level but sets
            ' neither ExecuteOnDBLClick nor IsLeaf.
            .Item(2).NameText = "ResetPwdOnSrv" : .Item(2).Switch = "Reset Password on server" : .Item(2).SyntaxID = 1 : .Item(2).Index = 2 : .Item(2).SubListviewItems = NTDSUtility_SetDSRMPwd_ResetPwdOnSrv.InitializeNTDSUtilitySetDSRMPwdResetPwdOnSrvData
            .Item(3).NameText = "<<- Quit" : .Item(3).Switch = "Quit" : .Item(3).SyntaxID = 1 : .Item(3).Index = 3 : .Item(3).ExecuteOnDBLClick = True : .Item(3).IsLeaf = True
        End With
        Return NTDSUtilitySetDSRMPwdData
    End Function
End Module

''' <summary>
''' Input level for the GetRecord entry of SmticDBAnalysis, collecting RecordNumber as required
''' text.
''' </summary>
Module NTDSUtility_SmticDBAnalysis_GetRecord
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    ''' <summary>
    ''' Same single-field pattern as the other text input levels: InputControlType 1 and SyntaxID 3.
    ''' </summary>
    Public Function InitializeNTDSUtilitySmticDBAnalysisGetRecordData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilitySmticDBAnalysisGetRecordData As Form1.MyListviewItemsStruct
        With NTDSUtilitySmticDBAnalysisGetRecordData
            .Count = 1
            ReDim .Item(0)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            With .Item(0)
                .Index = 0
                .NameText = "RecordNumber"
                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            Return NTDSUtilitySmticDBAnalysisGetRecordData
        End With
    End Function
End Module

''' <summary>
''' Input group for Verbose: one required field picked from yesNoCombo_.
''' </summary>
Module NTDSUtility_SmticDBAnalysis_VerboseMode
    ''' <summary>
    ''' Same -1 no-selection sentinel, declared again privately for this module.
    ''' </summary>
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    Public Function InitializeNTDSUtilitySmticDBAnalysisVerboseModeData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilitySmticDBAnalysisVerboseModeData As Form1.MyListviewItemsStruct
        With NTDSUtilitySmticDBAnalysisVerboseModeData
            .Count = 1
            ReDim .Item(0)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            With .Item(0)
                .Index = 0
                .NameText = "Setting"
                ' Same pairing as the Popups group: yesNoCombo_ goes with InputControlType 5. The
                ' text input groups set no ComboBoxItems at all.
                .ComboBoxItems = yesNoCombo_
                .InputControlType = 5
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            Return NTDSUtilitySmticDBAnalysisVerboseModeData
        End With
    End Function
End Module

''' <summary>
''' Semantic database analysis menu level. Its header Switch matches item 11 of the top level.
''' </summary>
Module NTDSUtility_SmticDBAnalysis
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    Public Function InitializeNTDSUtilitySmticDBAnalysisData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilitySmticDBAnalysisData As Form1.MyListviewItemsStruct
        With NTDSUtilitySmticDBAnalysisData
            ' ReDim .Item(5) gives 6 entries, matching Count = 6.
            ReDim .Item(5)
            .Count = 6
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            .Item(0).NameText = "SmticDBAnalys->>" : .Item(0).Switch = "Semantic database analysis" : .Item(0).SyntaxID = 1 : .Item(0).Index = 0 : .Item(0).IsLeaf = True : .Item(0).ExecuteOnDBLClick = True
            ' NameText and Switch need not match. GetRecord's Switch is 'Get' and StartAnalysis's
            ' is 'Go', so whatever reads Switch gets those short forms, not the labels.
            .Item(1).NameText = "GetRecord" : .Item(1).Switch = "Get" : .Item(1).SyntaxID = 1 : .Item(1).Index = 1 : .Item(1).SubListviewItems = NTDSUtility_SmticDBAnalysis_GetRecord.InitializeNTDSUtilitySmticDBAnalysisGetRecordData
            .Item(2).NameText = "StartAnalysis" : .Item(2).Switch = "Go" : .Item(2).SyntaxID = 1 : .Item(2).Index = 2 : .Item(2).IsLeaf = True : .Item(2).ExecuteOnDBLClick = True
            .Item(3).NameText = "Help" : .Item(3).Switch = "Help" : .Item(3).SyntaxID = 1 : .Item(3).Index = 3 : .Item(3).ExecuteOnDBLClick = True : .Item(3).IsLeaf = True
            ' VerboseMode is the only entry in this file that carries a sub-level and is also
            ' flagged both IsLeaf and ExecuteOnDBLClick. Other entries with sub-levels set at most
            ' ExecuteOnDBLClick.
            .Item(4).NameText = "VerboseMode" : .Item(4).Switch = "Verbose" : .Item(4).SyntaxID = 1 : .Item(4).Index = 4 : .Item(4).IsLeaf = True : .Item(4).ExecuteOnDBLClick = True : .Item(4).SubListviewItems = NTDSUtility_SmticDBAnalysis_VerboseMode.InitializeNTDSUtilitySmticDBAnalysisVerboseModeData
            .Item(5).NameText = "<<- Quit" : .Item(5).Switch = "Quit" : .Item(5).SyntaxID = 1 : .Item(5).Index = 5 : .Item(5).ExecuteOnDBLClick = True : .Item(5).IsLeaf = True
        End With
        Return NTDSUtilitySmticDBAnalysisData
    End Function
End Module

''' <summary>
''' Top of the tree. The other menu and input levels in this file hang from it, directly or through
''' a menu level.
''' </summary>
Module NTDSUtility
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    ''' <summary>
    ''' Calls each branch initializer in item order while it fills the array, so the time taken by
    ''' every branch, and any exception one of them raises, surfaces in this call.
    ''' </summary>
    Public Function InitializeNTDSUtilityData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilityListview As Form1.MyListviewItemsStruct
        With NTDSUtilityListview
            ' ReDim .Item(13) gives indexes 0 to 13, matching Count = 14.
            ReDim .Item(13)
            .Count = 14
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            ' Entry 0 carries Switch 'Ntdsutil' as the header of the whole tree. Unlike the
            ' headers of the sub-levels in this file, it is not flagged IsLeaf.
            .Item(0).NameText = "LAUNCH->>" : .Item(0).Switch = "Ntdsutil" : .Item(0).SyntaxID = 1 : .Item(0).Index = 0 : .Item(0).ExecuteOnDBLClick = True
            ' Each branch entry here sets ExecuteOnDBLClick and fills SubListviewItems by calling
            ' the initializer with parentheses, which behaves the same as the bare-name calls in
            ' the deeper levels.
            .Item(1).NameText = "AuthRestore" : .Item(1).Switch = "Authoritative restore" : .Item(1).SyntaxID = 1 : .Item(1).Index = 1 : .Item(1).ExecuteOnDBLClick = True : .Item(1).SubListviewItems = NTDSUtilityAuthRestore.InitializeNTDSUtilityAuthRestoreData()
            .Item(2).NameText = "ConfigSettings" : .Item(2).Switch = "Configurable settings" : .Item(2).SyntaxID = 1 : .Item(2).Index = 2 : .Item(2).ExecuteOnDBLClick = True : .Item(2).SubListviewItems = NTDSUtilityConfigSettings.InitializeNTDSUtilityConfigSettingsData()
            .Item(3).NameText = "DomainMgmt" : .Item(3).Switch = "Domain management" : .Item(3).SyntaxID = 1 : .Item(3).Index = 3 : .Item(3).ExecuteOnDBLClick = True : .Item(3).SubListviewItems = NTDSUtility_DomainMgmt.InitializeNTDSUtilityDomainMgmtData() 'because event handling does not work on listview control, the easy solution was wrap all data for all items in group with appropriate subs.
            .Item(4).NameText = "FileMgmt" : .Item(4).Switch = "Files" : .Item(4).SyntaxID = 1 : .Item(4).Index = 4 : .Item(4).ExecuteOnDBLClick = True : .Item(4).SubListviewItems = NTDSUtility_FileMgmt.InitializeNTDSUtilityFileMgmtData()
            .Item(5).NameText = "Help" : .Item(5).Switch = "Help" : .Item(5).SyntaxID = 1 : .Item(5).Index = 5 : .Item(5).ExecuteOnDBLClick = True
            .Item(6).NameText = "LDAPPolicies" : .Item(6).Switch = "LDAP policies" : .Item(6).SyntaxID = 1 : .Item(6).Index = 6 : .Item(6).ExecuteOnDBLClick = True : .Item(6).SubListviewItems = NTDSUtility_LDAPPolicies.InitializeNTDSUtilityLDAPPoliciesData()
            .Item(7).NameText = "MetadataClnUp" : .Item(7).Switch = "Metadata cleanup" : .Item(7).SyntaxID = 1 : .Item(7).Index = 7 : .Item(7).ExecuteOnDBLClick = True : .Item(7).SubListviewItems = NTDSUtility_MetadataClnUp.InitializeNTDSUtilityMetadataClnUpData()
            ' Popups opens the onOffCombo_ input level directly instead of a further menu.
            .Item(8).NameText = "Popups" : .Item(8).Switch = "Popups" : .Item(8).SyntaxID = 1 : .Item(8).Index = 8 : .Item(8).ExecuteOnDBLClick = True : .Item(8).SubListviewItems = NTDSUtility_Popups.InitializeNTDSUtilityPopupsData()
            .Item(9).NameText = "Roles" : .Item(9).Switch = "Roles" : .Item(9).SyntaxID = 1 : .Item(9).Index = 9 : .Item(9).ExecuteOnDBLClick = True : .Item(9).SubListviewItems = NTDSUtility_Roles.InitializeNTDSUtilityRolesData()
            .Item(10).NameText = "SecAcctMgmt" : .Item(10).Switch = "Security account management" : .Item(10).SyntaxID = 1 : .Item(10).Index = 10 : .Item(10).ExecuteOnDBLClick = True : .Item(10).SubListviewItems = NTDSUtility_SecAcctMgmt.InitializeNTDSUtilitySecAcctMgmtData()
            .Item(11).NameText = "SmticDBAnalysis" : .Item(11).Switch = "Semantic database analysis" : .Item(11).SyntaxID = 1 : .Item(11).Index = 11 : .Item(11).ExecuteOnDBLClick = True : .Item(11).SubListviewItems = NTDSUtility_SmticDBAnalysis.InitializeNTDSUtilitySmticDBAnalysisData()
            ' SetDSRMPwd comes after SmticDBAnalysis here, so entry order is set only by these
            ' Index values and array slots, not by alphabetical order of the labels.
            .Item(12).NameText = "SetDSRMPwd" : .Item(12).Switch = "Set DSRM Password" : .Item(12).SyntaxID = 1 : .Item(12).Index = 12 : .Item(12).ExecuteOnDBLClick = True : .Item(12).SubListviewItems = NTDSUtility_SetDSRMPwd.InitializeNTDSUtilitySetDSRMPwdData()
            ' The Quit entry closes the top level at index 13 and is flagged IsLeaf.
            .Item(13).NameText = "<<-QUIT" : .Item(13).Switch = "Quit" : .Item(13).SyntaxID = 1 : .Item(13).Index = 13 : .Item(13).ExecuteOnDBLClick = True : .Item(13).IsLeaf = True
        End With
        Return NTDSUtilityListview
    End Function
End Module

''' <summary>
''' Authoritative restore menu level, headed by the same Switch as item 1 of the top level.
''' </summary>
Module NTDSUtilityAuthRestore
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    Public Function InitializeNTDSUtilityAuthRestoreData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilityAuthRestoreData As Form1.MyListviewItemsStruct
        With NTDSUtilityAuthRestoreData
            ' ReDim .Item(6) gives 7 entries, matching Count = 7.
            ReDim .Item(6)
            .Count = 7
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            .Item(0).NameText = "AuthRestore->>" : .Item(0).Switch = "Authoritative restore" : .Item(0).SyntaxID = 1 : .Item(0).Index = 0 : .Item(0).IsLeaf = True : .Item(0).ExecuteOnDBLClick = True
            .Item(1).NameText = "Database" : .Item(1).Switch = "Restore database" : .Item(1).SyntaxID = 1 : .Item(1).Index = 1 : .Item(1).ExecuteOnDBLClick = True : .Item(1).IsLeaf = True
            ' DataBaseVerInc opens the VersionNumber input level, one of the two levels in this
            ' file whose field uses SyntaxID 4.
            .Item(2).NameText = "DataBaseVerInc" : .Item(2).Switch = "Restore database verinc" : .Item(2).SyntaxID = 1 : .Item(2).Index = 2 : .Item(2).ExecuteOnDBLClick = True : .Item(2).SubListviewItems = NTDSUtilityAuthRestoreDataBaseVerInc.InitializeNTDSUtilityAuthRestoreDataBaseVerIncData
            .Item(3).NameText = "Help" : .Item(3).Switch = "Help" : .Item(3).SyntaxID = 1 : .Item(3).Index = 3 : .Item(3).ExecuteOnDBLClick = True
            ' Subtree opens the FullyDistinguishedObjectName input level, and SubtreeVerInc opens
            ' its own level from NTDSUtilityAuthRestoreSubtreeVerInc.
            .Item(4).NameText = "Subtree" : .Item(4).Switch = "Restore subtree" : .Item(4).SyntaxID = 1 : .Item(4).Index = 4 : .Item(4).ExecuteOnDBLClick = True : .Item(4).SubListviewItems = NTDSUtilityAuthRestoreSubtree.InitializeNTDSUtilityAuthRestoreSubtreeData
            .Item(5).NameText = "SubtreeVerInc" : .Item(5).Switch = "Restore subtree" : .Item(5).SyntaxID = 1 : .Item(5).Index = 5 : .Item(5).ExecuteOnDBLClick = True : .Item(5).SubListviewItems = NTDSUtilityAuthRestoreSubtreeVerInc.InitializeNTDSUtilityAuthRestoreSubtreeVerIncData
            .Item(6).NameText = "<<- Quit" : .Item(6).Switch = "Quit" : .Item(6).SyntaxID = 1 : .Item(6).Index = 6 : .Item(6).ExecuteOnDBLClick = True
        End With
        Return NTDSUtilityAuthRestoreData
    End Function
End Module

''' <summary>
''' Input level for DataBaseVerInc under AuthRestore, taking VersionNumber as required text.
''' </summary>
Module NTDSUtilityAuthRestoreDataBaseVerInc
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    Public Function InitializeNTDSUtilityAuthRestoreDataBaseVerIncData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilityAuthRestoreDataBaseVerIncData As Form1.MyListviewItemsStruct
        With NTDSUtilityAuthRestoreDataBaseVerIncData
            .Count = 1
            ReDim .Item(0)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            With .Item(0)
                .Index = 0
                .NameText = "VersionNumber"
                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID 4 here matches the Subtree field and differs from the 3 used by the
                ' other input fields, so keep it when copying this group.
                .SyntaxID = 4
            End With
            Return NTDSUtilityAuthRestoreDataBaseVerIncData
        End With
    End Function
End Module

''' <summary>
''' Input level for the Subtree entry of AuthRestore, taking a required text field named
''' FullyDistinguishedObjectName.
''' </summary>
Module NTDSUtilityAuthRestoreSubtree
    Private Const LISTVIEW_ITEM_NOT_SELECTED As Integer = -1
    Public Function InitializeNTDSUtilityAuthRestoreSubtreeData() As Form1.MyListviewItemsStruct
        Dim NTDSUtilityAuthRestoreSubtreeData As Form1.MyListviewItemsStruct
        With NTDSUtilityAuthRestoreSubtreeData
            .Count = 1
            ReDim .Item(0)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = LISTVIEW_ITEM_NOT_SELECTED
            With .Item(0)
                .Index = 0
                .NameText = "FullyDistinguishedObjectName"
                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Shares SyntaxID 4 with VersionNumber above.
                .SyntaxID = 4
            End With
            ' Returned from inside the With block, like the other single-field levels. The menu
            ' levels return after End With instead.
            Return NTDSUtilityAuthRestoreSubtreeData
        End With
    End Function
End Module
