Module BOOTCFG_Default

  ''' <summary>
  ''' Builds the default-entry option list: shared switches, the required BootID, then help.
  ''' </summary>
  Function InitializeBOOTCFGDefaultData() As Form1.MyListviewItemsStruct

    'Initialize directory tree array
    Dim returnValue As New Form1.MyListviewItemsStruct
    ' 26 slots, trimmed to six before return.
    ReDim returnValue.Item(25)
    returnValue.ExtractDataOfSelectedItemOnly = False
    returnValue.CurrentlySelectedItem = -1
    returnValue.IsEndOfBranch = True

    'INITIALIZE ITEM FORMAT ARRAY
    Dim InitializeItemFormat As New Form1.MyListviewItemStruct

    'INITIALIZE FIRST ITEM OF DIRECTORY ARRAY
    Dim itemCount As Integer = -1

    ' BootID gets 8 and help gets 9.
    Dim syntaxID As Integer = 7 'NOTE: TWO DRAWDOWN ARRAYS ARE USED, SO SYNTAX ID'S ARE USED TO TRACK LISTVIEWITES

    itemCount += 1
    ' The shared items must fill positions 0 to 2 in this order. System and UserName hold fixed
    ' Index values 0 and 1.
    returnValue.Item(itemCount) = InitializeBootcfgSystemSharedSwitchData()

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgUserSharedSwitchData()

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgPasswordSharedSwitchData()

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

    ' Six items sit at 0 to 5, so Count is 6.
    returnValue.Count = itemCount + 1


    Return returnValue

  End Function

End Module
