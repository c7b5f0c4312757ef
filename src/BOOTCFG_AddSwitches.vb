''' <summary>
''' Builds the switch items shown for AddSwitches. The three shared items come first, then five
''' items for this command, then a closing Help item, and each is stamped with its array position
''' and a SyntaxID. Items fill a fixed 26-slot array through a running itemCount, and the array is
''' trimmed at the end so Count matches the number placed. The shared items keep the SyntaxIDs set
''' in their own functions, while the local items take IDs counted up from 7.
''' </summary>
Module BOOTCFG_AddSwitches

  Function InitializeBOOTCFGAddSwitchesData() As Form1.MyListviewItemsStruct

    'Initialize directory tree array
    Dim returnValue As New Form1.MyListviewItemsStruct
    ' ReDim Item(25) makes slots 0 to 25, so a 27th item would run past the end before the trim
    ' below.
    ReDim returnValue.Item(25)
    returnValue.ExtractDataOfSelectedItemOnly = False
    ' -1 lies outside the valid indices 0 to Count-1.
    returnValue.CurrentlySelectedItem = -1
    returnValue.IsEndOfBranch = True

    'INITIALIZE ITEM FORMAT ARRAY
    Dim InitializeItemFormat As New Form1.MyListviewItemStruct

    'INITIALIZE FIRST ITEM OF DIRECTORY ARRAY
    Dim itemCount As Integer = -1

    ' The local items get 8 to 13 in order: MaximumRAM 8, UseStandardVGAMode 9,
    ' DisplayLoadedDeviceDriverNames 10, DisableWindowsProgressBar 11, BootID 12, Help 13.
    Dim syntaxID As Integer = 7 'NOTE: TWO DRAWDOWN ARRAYS ARE USED, SO SYNTAX ID'S ARE USED TO TRACK LISTVIEWITES

    ' The shared items carry Index values fixed in their own functions (System 0, UserName 1), so
    ' they must keep the first slots for Index to match array position.
    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgSystemSharedSwitchData()

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgUserSharedSwitchData()

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgPasswordSharedSwitchData()

    'MaximumRAM
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    ' Both counters advance together for each local item, so SyntaxID equals itemCount + 5 here:
    ' itemCount 3 gives 8, and itemCount 8 (Help) gives 13.
    itemCount += 1
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "MaximumRAM"

    InitializeItemFormat.Switch = "/MM"

    InitializeItemFormat.InputControlType = InputControlTypeEnum.TextBox

    InitializeItemFormat.PermanentBgColor = structures.GlobalItemGroup_1_BackgroundColoR_

    'Add syntaxID to placeholder in the return structure
    InitializeItemFormat.SyntaxID = syntaxID

    returnValue.Item(itemCount) = InitializeItemFormat


    'UseStandardVGAMode
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    itemCount += 1
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "UseStandardVGAMode"

    InitializeItemFormat.Switch = "/BV"

    ' This item and the next two use CheckBox, while MaximumRAM and BootID take typed text.
    InitializeItemFormat.InputControlType = InputControlTypeEnum.CheckBox

    InitializeItemFormat.PermanentBgColor = structures.GlobalItemGroup_1_BackgroundColoR_

    'Add syntaxID to placeholder in the return structure
    InitializeItemFormat.SyntaxID = syntaxID

    returnValue.Item(itemCount) = InitializeItemFormat


    'DisplayLoadedDeviceDriverNames
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    itemCount += 1
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "DisplayLoadedDeviceDriverNames"

    InitializeItemFormat.Switch = "/SO"

    InitializeItemFormat.InputControlType = InputControlTypeEnum.CheckBox

    InitializeItemFormat.PermanentBgColor = structures.GlobalItemGroup_1_BackgroundColoR_

    'Add syntaxID to placeholder in the return structure
    InitializeItemFormat.SyntaxID = syntaxID

    returnValue.Item(itemCount) = InitializeItemFormat


    'DisableWindowsProgressBar
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    itemCount += 1
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "DisableWindowsProgressBar"

    InitializeItemFormat.Switch = "/NG"

    InitializeItemFormat.InputControlType = InputControlTypeEnum.CheckBox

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

    ' BootID is the only item built in this function with IsRequired set.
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

    ' Help is created with New rather than Form1.InitializeMylisviewItemStruct, so it starts from
    ' the structure's bare defaults and gets no InputControlType; it is marked to act on
    ' double-click instead.
    helpItemFormat.ExecuteOnDBLClick = True

    helpItemFormat.PermanentBgColor = structures.globalHelpItemBackgroundColor_

    helpItemFormat.IsHelpItem = True

    'Add syntaxID to placeholder in the return structure
    helpItemFormat.SyntaxID = syntaxID

    returnValue.Item(itemCount) = helpItemFormat

    'Get rid of extra space in array
    ReDim Preserve returnValue.Item(itemCount)

    ' itemCount holds the last used index, so Count is one more: 9 items at indices 0 to 8 here.
    returnValue.Count = itemCount + 1


    Return returnValue

  End Function

End Module
