''' <summary>
''' Builds the switch items for Debug: the three shared items, a required Value choice, Port and
''' BaudRate choices, a required BootID text field, and a Help item. Each choice item carries its
''' own ComboBoxItems array, and every entry pairs a NameText label with a Switch string. Items fill
''' a 26-slot array through a running itemCount that is trimmed at the end. SyntaxIDs count up from
''' 7, except for Value, which stores a fixed 3.
''' </summary>
Module BOOTCFG_Debug

  Function InitializeBOOTCFGDebugData() As Form1.MyListviewItemsStruct

    'Initialize directory tree array
    Dim returnValue As New Form1.MyListviewItemsStruct
    ' Slots 0 to 25 are made. Eight items are placed and the unused slots are cut by the ReDim
    ' Preserve at the end.
    ReDim returnValue.Item(25)
    returnValue.ExtractDataOfSelectedItemOnly = False
    returnValue.CurrentlySelectedItem = -1
    returnValue.IsEndOfBranch = True

    'INITIALIZE ITEM FORMAT ARRAY
    Dim InitializeItemFormat As New Form1.MyListviewItemStruct

    'INITIALIZE FIRST ITEM OF DIRECTORY ARRAY
    Dim itemCount As Integer = -1

    ' Each local item increments this counter before using it, so the first local ID is 8.
    Dim syntaxID As Integer = 7 'NOTE: TWO DRAWDOWN ARRAYS ARE USED, SO SYNTAX ID'S ARE USED TO TRACK LISTVIEWITES

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgSystemSharedSwitchData()

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgUserSharedSwitchData()

    itemCount += 1
    returnValue.Item(itemCount) = InitializeBootcfgPasswordSharedSwitchData()

    'Debug
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    itemCount += 1
    ' syntaxID advances even though Value stores the fixed 3 below, so Port gets 9, BaudRate 10,
    ' BootID 11 and Help 12, and no item here gets 8.
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "Value"

    ' No Switch is set for Value. ForceTextValueAsSwitch is set instead, and the entries carry ON,
    ' OFF and EDIT as their Switch strings.
    InitializeItemFormat.ForceTextValueAsSwitch = True


    ' Count must match the array bound. Count 3 pairs with ReDim Item(2), which gives indices 0 to
    ' 2, and the lists below follow the same rule (4 with 3, 5 with 4).
    InitializeItemFormat.ComboBoxItems.Count = 3
    ' ReDim without Preserve makes a new array, so any entries the struct had from
    ' InitializeMylisviewItemStruct are dropped.
    ReDim InitializeItemFormat.ComboBoxItems.Item(2)

    InitializeItemFormat.ComboBoxItems.Item(0).NameText = "On"
    InitializeItemFormat.ComboBoxItems.Item(0).Switch = "ON"

    InitializeItemFormat.ComboBoxItems.Item(1).NameText = "Off"
    InitializeItemFormat.ComboBoxItems.Item(1).Switch = "OFF"

    InitializeItemFormat.ComboBoxItems.Item(2).NameText = "Edit"
    InitializeItemFormat.ComboBoxItems.Item(2).Switch = "EDIT"

    ' Value and BootID are the two items here with IsRequired set, while Port and BaudRate leave
    ' it as initialized.
    InitializeItemFormat.IsRequired = True

    InitializeItemFormat.InputControlType = InputControlTypeEnum.ComboBox

    InitializeItemFormat.PermanentBgColor = structures.GlobalItemGroup_1_BackgroundColoR_

    'Add syntaxID to placeholder in the return structure
    InitializeItemFormat.SyntaxID = 3

    returnValue.Item(itemCount) = InitializeItemFormat


    'Port
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    itemCount += 1
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "Port"

    InitializeItemFormat.Switch = "/PORT"

    ' There are four port choices, and each uses the same text for label and Switch.
    InitializeItemFormat.ComboBoxItems.Count = 4
    ReDim InitializeItemFormat.ComboBoxItems.Item(3)

    InitializeItemFormat.ComboBoxItems.Item(0).NameText = "COM1"
    InitializeItemFormat.ComboBoxItems.Item(0).Switch = "COM1"

    InitializeItemFormat.ComboBoxItems.Item(1).NameText = "COM2"
    InitializeItemFormat.ComboBoxItems.Item(1).Switch = "COM2"

    InitializeItemFormat.ComboBoxItems.Item(2).NameText = "COM3"
    InitializeItemFormat.ComboBoxItems.Item(2).Switch = "COM3"

    InitializeItemFormat.ComboBoxItems.Item(3).NameText = "COM4"
    InitializeItemFormat.ComboBoxItems.Item(3).Switch = "COM4"


    InitializeItemFormat.InputControlType = InputControlTypeEnum.ComboBox

    InitializeItemFormat.PermanentBgColor = structures.GlobalItemGroup_1_BackgroundColoR_

    'Add syntaxID to placeholder in the return structure
    InitializeItemFormat.SyntaxID = syntaxID

    returnValue.Item(itemCount) = InitializeItemFormat


    'BaudRate
    '----------------------------------------------
    InitializeItemFormat = Form1.InitializeMylisviewItemStruct

    itemCount += 1
    syntaxID += 1

    InitializeItemFormat.Index = itemCount
    InitializeItemFormat.NameText = "BaudRate"

    InitializeItemFormat.Switch = "/BAUD"

    ' There are five rates from 9600 to 115200. Label and Switch are the same digits for each, so
    ' the shown text matches the Switch string.
    InitializeItemFormat.ComboBoxItems.Count = 5
    ReDim InitializeItemFormat.ComboBoxItems.Item(4)

    InitializeItemFormat.ComboBoxItems.Item(0).NameText = "9600"
    InitializeItemFormat.ComboBoxItems.Item(0).Switch = "9600"

    InitializeItemFormat.ComboBoxItems.Item(1).NameText = "19200"
    InitializeItemFormat.ComboBoxItems.Item(1).Switch = "19200"

    InitializeItemFormat.ComboBoxItems.Item(2).NameText = "38400"
    InitializeItemFormat.ComboBoxItems.Item(2).Switch = "38400"

    InitializeItemFormat.ComboBoxItems.Item(3).NameText = "57600"
    InitializeItemFormat.ComboBoxItems.Item(3).Switch = "57600"

    InitializeItemFormat.ComboBoxItems.Item(4).NameText = "115200"
    InitializeItemFormat.ComboBoxItems.Item(4).Switch = "115200"

    InitializeItemFormat.InputControlType = InputControlTypeEnum.ComboBox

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

    ' Help is created with New rather than InitializeMylisviewItemStruct, so it has no
    ' InputControlType or combo entries. It is flagged to act on double-click.
    helpItemFormat.ExecuteOnDBLClick = True

    helpItemFormat.PermanentBgColor = structures.globalHelpItemBackgroundColor_

    helpItemFormat.IsHelpItem = True

    'Add syntaxID to placeholder in the return structure
    helpItemFormat.SyntaxID = syntaxID

    returnValue.Item(itemCount) = helpItemFormat

    'Get rid of extra space in array
    ReDim Preserve returnValue.Item(itemCount)

    ' itemCount ends at 7 (three shared items, four local items, then Help), so Count is 8.
    returnValue.Count = itemCount + 1


    Return returnValue

  End Function

End Module
