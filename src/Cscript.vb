' Builds the option list for CScript as one leaf list of fifteen entries in fixed positions: the
' script file name first, twelve switch options, then the free Arguments text and Help last. Every
' entry is a fresh structure created with New, filled in, and copied into its slot. Index and
' SyntaxID are written as literals rather than taken from counters, so inserting an entry means
' renumbering everything after it. Two pairs of switches name each other through ExclusiveList,
' and every switch ending in a colon also sets ConcatenateTextValueToPrevText.
Option Compare Text
Module Cscript
    Public Function InitializeCscriptData() As Form1.MyListviewItemsStruct
        Dim ListviewItems As Form1.MyListviewItemsStruct
        ListviewItems = New Form1.MyListviewItemsStruct
        ' Count 15 matches ReDim upper bound 14. Unlike the BootCFG leaf lists, there is no spare
        ' capacity to trim, so both values must change together with any added entry.
        ListviewItems.Count = 15
        ReDim ListviewItems.Item(14)
        ListviewItems.ExtractDataOfSelectedItemOnly = False
        ListviewItems.IsEndOfBranch = True
        ListviewItems.CurrentlySelectedItem = -1

        Dim the_Name_Value As Form1.MyListviewItemStruct
        the_Name_Value = New Form1.MyListviewItemStruct
        the_Name_Value.Index = 0
        ' The script name has no Switch and sits first. It is the only required entry, can be
        ' picked through an open-file dialog, sets QuoteIfSpace, and is the only item coloured
        ' with GlobalItemGroup_3_BackgroundColoR_.
        the_Name_Value.NameText = "ScriptName.Extension"
        the_Name_Value.BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
        the_Name_Value.InputControlType = InputControlTypeEnum.TextBox
        the_Name_Value.QuoteIfSpace = True
        the_Name_Value.IsRequired = True
        the_Name_Value.PermanentBgColor = GlobalItemGroup_3_BackgroundColoR_
        ' SyntaxID runs from 2 here up to 16 on Help, one step per slot, so each entry's SyntaxID
        ' equals its Index plus 2.
        the_Name_Value.SyntaxID = 2
        ListviewItems.Item(0) = the_Name_Value

        Dim the_Batch_value As Form1.MyListviewItemStruct
        the_Batch_value = New Form1.MyListviewItemStruct
        the_Batch_value.Index = 1
        the_Batch_value.NameText = "BatchMode"
        the_Batch_value.Switch = "//B"
        ' BatchMode and InteractiveMode name each other in ExclusiveList, each giving the other's
        ' switch followed by a hyphen. Changing either switch text means updating the other's list
        ' to match.
        the_Batch_value.ExclusiveList = "//I-"
        the_Batch_value.InputControlType = InputControlTypeEnum.CheckBox
        the_Batch_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_Batch_value.SyntaxID = 3
        ListviewItems.Item(1) = the_Batch_value

        Dim the_EnableActiveDebuggManut_value As Form1.MyListviewItemStruct
        the_EnableActiveDebuggManut_value = New Form1.MyListviewItemStruct
        the_EnableActiveDebuggManut_value.Index = 2
        the_EnableActiveDebuggManut_value.NameText = "EnableActiveDebugging"
        the_EnableActiveDebuggManut_value.Switch = "//D"
        the_EnableActiveDebuggManut_value.InputControlType = InputControlTypeEnum.CheckBox
        the_EnableActiveDebuggManut_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_EnableActiveDebuggManut_value.SyntaxID = 4
        ListviewItems.Item(2) = the_EnableActiveDebuggManut_value

        Dim the_UseEngine_value As Form1.MyListviewItemStruct
        the_UseEngine_value = New Form1.MyListviewItemStruct
        the_UseEngine_value.Index = 3
        the_UseEngine_value.NameText = "UseEngine"
        ' UseEngine takes a typed value after the colon. Like //H:, //Job: and //T:, it sets
        ' ConcatenateTextValueToPrevText, which no switch without a colon does.
        the_UseEngine_value.Switch = "//E:"
        the_UseEngine_value.InputControlType = InputControlTypeEnum.TextBox
        the_UseEngine_value.ConcatenateTextValueToPrevText = True
        the_UseEngine_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_UseEngine_value.SyntaxID = 5
        ListviewItems.Item(3) = the_UseEngine_value

        Dim the_DefaultScriptHost_value As Form1.MyListviewItemStruct
        the_DefaultScriptHost_value = New Form1.MyListviewItemStruct
        the_DefaultScriptHost_value.Index = 4
        the_DefaultScriptHost_value.NameText = "DefaultScriptHost"
        the_DefaultScriptHost_value.Switch = "//H:"
        the_DefaultScriptHost_value.InputControlType = InputControlTypeEnum.ComboBox
        ' Count 2 matches ReDim upper bound 1.
        the_DefaultScriptHost_value.ComboBoxItems.Count = 2
        ReDim the_DefaultScriptHost_value.ComboBoxItems.Item(1)
        ' The combo labels differ from the text they emit: CScript.exe gives CScript, and the
        ' entry marked default gives WScript.
        the_DefaultScriptHost_value.ComboBoxItems.Item(0).NameText = "CScript.exe"
        the_DefaultScriptHost_value.ComboBoxItems.Item(0).Switch = "CScript"
        the_DefaultScriptHost_value.ComboBoxItems.Item(1).NameText = "WScript.exe (default)"
        the_DefaultScriptHost_value.ComboBoxItems.Item(1).Switch = "WScript"
        the_DefaultScriptHost_value.ConcatenateTextValueToPrevText = True
        the_DefaultScriptHost_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_DefaultScriptHost_value.SyntaxID = 6
        ListviewItems.Item(4) = the_DefaultScriptHost_value

        Dim the_InteractiveMode_value As Form1.MyListviewItemStruct
        the_InteractiveMode_value = New Form1.MyListviewItemStruct
        the_InteractiveMode_value.Index = 5
        the_InteractiveMode_value.NameText = "InteractiveMode"
        the_InteractiveMode_value.Switch = "//I"
        the_InteractiveMode_value.ExclusiveList = "//B-"
        the_InteractiveMode_value.InputControlType = InputControlTypeEnum.CheckBox
        the_InteractiveMode_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_InteractiveMode_value.SyntaxID = 7
        ListviewItems.Item(5) = the_InteractiveMode_value

        Dim the_ExecuteWSFJob_value As Form1.MyListviewItemStruct
        the_ExecuteWSFJob_value = New Form1.MyListviewItemStruct
        the_ExecuteWSFJob_value.Index = 6
        the_ExecuteWSFJob_value.NameText = "ExecuteWSFJob"
        the_ExecuteWSFJob_value.Switch = "//Job:"
        the_ExecuteWSFJob_value.InputControlType = InputControlTypeEnum.TextBox
        the_ExecuteWSFJob_value.ConcatenateTextValueToPrevText = True
        the_ExecuteWSFJob_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_ExecuteWSFJob_value.SyntaxID = 8
        ListviewItems.Item(6) = the_ExecuteWSFJob_value

        Dim the_DisplayLogo_value As Form1.MyListviewItemStruct
        the_DisplayLogo_value = New Form1.MyListviewItemStruct
        the_DisplayLogo_value.Index = 7
        the_DisplayLogo_value.NameText = "DisplayLogo"
        the_DisplayLogo_value.Switch = "//Logo"
        ' DisplayLogo and PreventLogo form the second exclusive pair, each listing the other's
        ' switch with a trailing hyphen.
        the_DisplayLogo_value.ExclusiveList = "//Nologo-"
        the_DisplayLogo_value.InputControlType = InputControlTypeEnum.CheckBox
        the_DisplayLogo_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_DisplayLogo_value.SyntaxID = 9
        ListviewItems.Item(7) = the_DisplayLogo_value

        Dim the_PreventLogo_value As Form1.MyListviewItemStruct
        the_PreventLogo_value = New Form1.MyListviewItemStruct
        the_PreventLogo_value.Index = 8
        the_PreventLogo_value.NameText = "PreventLogo"
        the_PreventLogo_value.Switch = "//Nologo"
        the_PreventLogo_value.ExclusiveList = "//Logo-"
        the_PreventLogo_value.InputControlType = InputControlTypeEnum.CheckBox
        the_PreventLogo_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_PreventLogo_value.SyntaxID = 10
        ListviewItems.Item(8) = the_PreventLogo_value

        Dim the_SaveUserOptions_value As Form1.MyListviewItemStruct
        the_SaveUserOptions_value = New Form1.MyListviewItemStruct
        the_SaveUserOptions_value.Index = 9
        the_SaveUserOptions_value.NameText = "SaveCurrentUser'sOptions"
        the_SaveUserOptions_value.Switch = "//S"
        the_SaveUserOptions_value.InputControlType = InputControlTypeEnum.CheckBox
        the_SaveUserOptions_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_SaveUserOptions_value.SyntaxID = 11
        ListviewItems.Item(9) = the_SaveUserOptions_value

        Dim the_TimeOut_value As Form1.MyListviewItemStruct
        the_TimeOut_value = New Form1.MyListviewItemStruct
        the_TimeOut_value.Index = 10
        the_TimeOut_value.NameText = "TimeOut(seconds)"
        ' The timeout value is a free text box, so nothing in this list limits it to a number of
        ' seconds.
        the_TimeOut_value.Switch = "//T:"
        the_TimeOut_value.InputControlType = InputControlTypeEnum.TextBox
        the_TimeOut_value.ConcatenateTextValueToPrevText = True
        the_TimeOut_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_TimeOut_value.SyntaxID = 12
        ListviewItems.Item(10) = the_TimeOut_value

        Dim the_ExecuteInDebugger_value As Form1.MyListviewItemStruct
        the_ExecuteInDebugger_value = New Form1.MyListviewItemStruct
        the_ExecuteInDebugger_value.Index = 11
        the_ExecuteInDebugger_value.NameText = "ExecuteInDebugger"
        the_ExecuteInDebugger_value.Switch = "//X"
        the_ExecuteInDebugger_value.InputControlType = InputControlTypeEnum.CheckBox
        the_ExecuteInDebugger_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_ExecuteInDebugger_value.SyntaxID = 13
        ListviewItems.Item(11) = the_ExecuteInDebugger_value

        Dim the_UseUnicodeForRedirectedI_O_value As Form1.MyListviewItemStruct
        the_UseUnicodeForRedirectedI_O_value = New Form1.MyListviewItemStruct
        the_UseUnicodeForRedirectedI_O_value.Index = 12
        the_UseUnicodeForRedirectedI_O_value.NameText = "UseUnicodeForRedirectedI/O"
        the_UseUnicodeForRedirectedI_O_value.Switch = "//U"
        the_UseUnicodeForRedirectedI_O_value.InputControlType = InputControlTypeEnum.CheckBox
        the_UseUnicodeForRedirectedI_O_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_UseUnicodeForRedirectedI_O_value.SyntaxID = 14
        ListviewItems.Item(12) = the_UseUnicodeForRedirectedI_O_value

        Dim the_Arguments_value As Form1.MyListviewItemStruct
        the_Arguments_value = New Form1.MyListviewItemStruct
        the_Arguments_value.Index = 13
        ' Arguments, like the script name, has no Switch. It is a plain text box placed after
        ' every switch entry and before Help.
        the_Arguments_value.NameText = "Arguments"
        the_Arguments_value.InputControlType = InputControlTypeEnum.TextBox
        the_Arguments_value.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        the_Arguments_value.SyntaxID = 15
        ListviewItems.Item(13) = the_Arguments_value

        ' Help is built like the other entries but is flagged IsHelpItem, runs on double-click and
        ' uses the help colour. Its SyntaxID, 16, is the highest in the list.
        Dim the_Help_value As Form1.MyListviewItemStruct
        the_Help_value = New Form1.MyListviewItemStruct
        the_Help_value.Index = 14
        the_Help_value.NameText = "Help"
        the_Help_value.Switch = "/?"
        the_Help_value.ExecuteOnDBLClick = True
        the_Help_value.PermanentBgColor = globalHelpItemBackgroundColor_
        the_Help_value.IsHelpItem = True
        the_Help_value.SyntaxID = 16
        ListviewItems.Item(14) = the_Help_value

        Return ListviewItems
    End Function

End Module
