Option Compare Text
Option Strict On
Option Explicit On 


Module PageFileCfg_Create

    ''' <summary>
    ''' Builds the switch list for the page-file create operation. Its items match the change list
    ''' item for item, so keep the two in step when editing either. Each call rebuilds the list,
    ''' because nothing is cached.
    ''' </summary>
    Public Function InitializePageFileCfgCreateData() As Form1.MyListviewItemsStruct

        InitializePageFileCfgCreateData = New Form1.MyListviewItemsStruct()

        'Set the array size to be some number high enough so enough memory can be allocated
        'for all the objects you will add in this instance. It will be resized with exact
        'number later
        ReDim InitializePageFileCfgCreateData.Item(25)
        ' This is a leaf list with no item selected at the start (-1).
        InitializePageFileCfgCreateData.ExtractDataOfSelectedItemOnly = False
        InitializePageFileCfgCreateData.CurrentlySelectedItem = -1
        InitializePageFileCfgCreateData.IsEndOfBranch = True

        Const SpaceItem = Asc(" ")
        Const QuoteItem = Asc("""")

        'Declare a dummy structure to be used as a holder
        'when loading actual structure with data
        'This is done for code clarity and maintenance
        Dim TempStruct As New Form1.MyListviewItemStruct()
        Dim TempStructForHelp As Form1.MyListviewItemStruct

        'Set array item index
        Dim MylistviewItemCounter As Integer = -1

        'Set SyntaxID
        Dim MylistviewItemSyntaxCounter As Integer = 7

        'Supply all items required to produce a valid command
        '(the ones noted with *** in the documentation
        '************************************************************
        MylistviewItemCounter += 1
        ' Indexes 0 to 2 go to the three shared entries. The counter starts at 7, so InitialSize
        ' receives SyntaxID 8 and the help item receives 12.
        InitializePageFileCfgCreateData.Item(MylistviewItemCounter) = _
            InitializeBootcfgSystemSharedSwitchData()

        MylistviewItemCounter += 1
        InitializePageFileCfgCreateData.Item(MylistviewItemCounter) = _
            InitializeBootcfgUserSharedSwitchData()

        MylistviewItemCounter += 1
        InitializePageFileCfgCreateData.Item(MylistviewItemCounter) = _
            InitializeBootcfgPasswordSharedSwitchData()

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        MylistviewItemSyntaxCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "InitialSize"
        TempStruct.Switch = "/I"
        ' /I and /M name /SYS, and /SYS names /M and /I back. The dash-wrapped lists have to stay
        ' mutual.
        TempStruct.ExclusiveList = "-/SYS-"
        TempStruct.IsRequired = True
        TempStruct.InputControlType = InputControlTypeEnum.TextBox
        TempStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        TempStruct.SyntaxID = MylistviewItemSyntaxCounter
        InitializePageFileCfgCreateData.Item(MylistviewItemCounter) = TempStruct

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        MylistviewItemSyntaxCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "MaximumSize"
        TempStruct.Switch = "/M"
        TempStruct.ExclusiveList = "-/SYS-"
        TempStruct.IsRequired = True
        TempStruct.InputControlType = InputControlTypeEnum.TextBox
        TempStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        TempStruct.SyntaxID = MylistviewItemSyntaxCounter
        InitializePageFileCfgCreateData.Item(MylistviewItemCounter) = TempStruct

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        MylistviewItemSyntaxCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "SystemManaged"
        TempStruct.Switch = "/SYS"
        TempStruct.ExclusiveList = "-/M-/I-"
        TempStruct.IsRequired = True
        TempStruct.InputControlType = InputControlTypeEnum.CheckBox
        TempStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        TempStruct.SyntaxID = MylistviewItemSyntaxCounter
        InitializePageFileCfgCreateData.Item(MylistviewItemCounter) = TempStruct

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        MylistviewItemSyntaxCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "VolumeLetter(s)"
        TempStruct.Switch = "/VO"
        ' VolumeLetter(s) has no ExclusiveList. It sits beside the size and system-managed
        ' switches.
        TempStruct.IsRequired = True
        TempStruct.InputControlType = InputControlTypeEnum.TextBox
        TempStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        TempStruct.SyntaxID = MylistviewItemSyntaxCounter
        InitializePageFileCfgCreateData.Item(MylistviewItemCounter) = TempStruct

        'The object TempStructForHelp can be used for all help items
        'and is then assigned to the array with different properties
        'for unique data (ie.-name, switch and SyntaxID)
        'We need to instantiate again in order to clear data from
        'previous properties
        TempStructForHelp = New Form1.MyListviewItemStruct()
        ' The help item is created with New rather than InitializeMylisviewItemStruct, so only the
        ' fields set here differ from their defaults.
        MylistviewItemCounter += 1
        MylistviewItemSyntaxCounter += 1
        TempStructForHelp.Index = MylistviewItemCounter
        TempStructForHelp.NameText = "Help"
        TempStructForHelp.Switch = "/?"
        TempStructForHelp.ExecuteOnDBLClick = True
        TempStructForHelp.PermanentBgColor = globalHelpItemBackgroundColor_
        TempStructForHelp.IsHelpItem = True

        'Assign SyntaxID
        TempStructForHelp.SyntaxID = MylistviewItemSyntaxCounter
        InitializePageFileCfgCreateData.Item(MylistviewItemCounter) = TempStructForHelp

        'Maintain count and array dimension integrity
        ReDim Preserve InitializePageFileCfgCreateData.Item(MylistviewItemCounter)
        ' Eight items put the counter at 7. The ReDim Preserve shrinks the array to indexes 0 to
        ' 7, and Count is 8.
        InitializePageFileCfgCreateData.Count = MylistviewItemCounter + 1

    End Function

End Module
