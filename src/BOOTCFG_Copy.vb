Module BOOTCFG_Copy

  ''' <summary>
  ''' Builds the copy option list: the three shared switches, an optional Description, the required
  ''' BootID, then help.
  ''' </summary>
  Function InitializeBOOTCFGCopyData() As Form1.MyListviewItemsStruct

    'Initialize directory tree array
    Dim returnValue As New Form1.MyListviewItemsStruct
    ' 26 slots, of which seven are used here.
    ReDim returnValue.Item(25)
    returnValue.ExtractDataOfSelectedItemOnly = False
    returnValue.CurrentlySelectedItem = -1
    returnValue.IsEndOfBranch = True

    'INITIALIZE ITEM FORMAT ARRAY
    Dim InitializeItemFormat As New Form1.MyListviewItemStruct

    'INITIALIZE FIRST ITEM OF DIRECTORY ARRAY
    Dim itemCount As Integer = -1

    ' After the increments below, Description gets 8, BootID 9 and help 10.
    Dim syntaxID As Integer = 7 'NOTE: TWO DRAWDOWN ARRAYS ARE USED, SO SYNTAX ID'S ARE USED TO TRACK LISTVIEWITES

    ' Shared switches must stay first and in this order, matching their fixed Index values.
    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgSystemSharedSwitchData()

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgUserSharedSwitchData()

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgPasswordSharedSwitchData()

    'Description
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    itemCount += 1
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "Description"

    InitializeItemFormat.Switch = "/D"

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

    ' Required, unlike Description.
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

    ' Seven items sit at 0 to 6, so itemCount is 6 and Count is 7.
    returnValue.Count = itemCount + 1


    Return returnValue

  End Function

End Module
