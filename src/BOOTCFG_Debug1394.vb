Module BOOTCFG_Debug1394

  ''' <summary>
  ''' Builds the 1394 debug option list: shared switches, a required on/off value, an optional
  ''' Channel, BootID, then help.
  ''' </summary>
  Function InitializeBOOTCFGDebug1394Data() As Form1.MyListviewItemsStruct

    'Initialize directory tree array
    Dim returnValue As New Form1.MyListviewItemsStruct
    ' 26 slots, trimmed before return.
    ReDim returnValue.Item(25)
    returnValue.ExtractDataOfSelectedItemOnly = False
    returnValue.CurrentlySelectedItem = -1
    returnValue.IsEndOfBranch = True

    'INITIALIZE ITEM FORMAT ARRAY
    Dim InitializeItemFormat As New Form1.MyListviewItemStruct

    'INITIALIZE FIRST ITEM OF DIRECTORY ARRAY
    Dim itemCount As Integer = -1

    Dim syntaxID As Integer = 7 'NOTE: TWO DRAWDOWN ARRAYS ARE USED, SO SYNTAX ID'S ARE USED TO TRACK LISTVIEWITES

    itemCount += 1
    ' Shared switches come first. System and UserName carry fixed Index values 0 and 1.
    returnValue.Item(itemCount) = InitializeBootcfgSystemSharedSwitchData()

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgUserSharedSwitchData()

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgPasswordSharedSwitchData()

    'Debug1394
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    itemCount += 1
    ' The counter advances to 8 although this item takes the fixed SyntaxID 3. That leaves Channel
    ' at 9, BootID at 10 and help at 11.
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "Value"

    ' Entries come from structures.onOffCombo_ instead of being listed here, so no Count or ReDim
    ' is needed.
    InitializeItemFormat.ComboBoxItems = structures.onOffCombo_

    InitializeItemFormat.IsRequired = True

    InitializeItemFormat.InputControlType = InputControlTypeEnum.ComboBox

    InitializeItemFormat.PermanentBgColor = structures.GlobalItemGroup_1_BackgroundColoR_

    'Add syntaxID to placeholder in the return structure
    InitializeItemFormat.SyntaxID = 3

    returnValue.Item(itemCount) = InitializeItemFormat


    'Channel
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    itemCount += 1
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "Channel"

    InitializeItemFormat.Switch = "/CH"

    ' Channel is free text and optional.
    InitializeItemFormat.InputControlType = InputControlTypeEnum.TextBox

    InitializeItemFormat.PermanentBgColor = structures.GlobalItemGroup_1_BackgroundColoR_

    'Add syntaxID to placeholder in the return structure
    InitializeItemFormat.SyntaxID = syntaxID

    returnValue.Item(itemCount) = InitializeItemFormat


    'BootID
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    itemCount += 1
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "BootID"

    InitializeItemFormat.Switch = "/ID"

    InitializeItemFormat.IsRequired = True

    InitializeItemFormat.InputControlType = InputControlTypeEnum.TextBox

    InitializeItemFormat.PermanentBgColor = structures.GlobalItemGroup_1_BackgroundColoR_

    'Add syntaxID to placeholder in the return structure
    InitializeItemFormat.SyntaxID = syntaxID

    returnValue.Item(itemCount) = InitializeItemFormat


    'Help
    '----------------------------------------------
    Dim helpItemFormat As New Form1.MyListviewItemStruct

    itemCount += 1
    syntaxID += 1

    helpItemFormat.Index = itemCount
    helpItemFormat.NameText = "Help"

    helpItemFormat.Switch = "/?"

    helpItemFormat.ExecuteOnDBLClick = True

    helpItemFormat.PermanentBgColor = structures.globalHelpItemBackgroundColor_

    helpItemFormat.IsHelpItem = True

    'Add syntaxID to placeholder in the return structure
    helpItemFormat.SyntaxID = syntaxID

    returnValue.Item(itemCount) = helpItemFormat

    'Get rid of extra space in array
    ReDim Preserve returnValue.Item(itemCount)

    ' Seven items sit at 0 to 6, so Count is 7.
    returnValue.Count = itemCount + 1


    Return returnValue

  End Function

End Module
