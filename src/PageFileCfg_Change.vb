Option Compare Text
Option Strict On
Option Explicit On 


Module PageFileCfg_Change

    ''' <summary>
    ''' Builds the switch list for the page-file change operation. Nothing is cached, so every call
    ''' rebuilds the whole list. The result holds 8 items at indexes 0 to 7.
    ''' </summary>
    Public Function InitializePageFileCfgChangeData() As Form1.MyListviewItemsStruct

        InitializePageFileCfgChangeData = New Form1.MyListviewItemsStruct()

        'Set the array size to be some number high enough so enough memory can be allocated
        'for all the objects you will add in this instance. It will be resized with exact
        'number later
        ReDim InitializePageFileCfgChangeData.Item(25)
        ' This is a leaf list. IsEndOfBranch is True and CurrentlySelectedItem starts at -1,
        ' meaning no item is selected.
        InitializePageFileCfgChangeData.ExtractDataOfSelectedItemOnly = False
        InitializePageFileCfgChangeData.CurrentlySelectedItem = -1
        InitializePageFileCfgChangeData.IsEndOfBranch = True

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
        ' The three shared entries fill indexes 0 to 2 and keep whatever SyntaxID their own
        ' builders give them. The syntax counter starts at 7, so the first local item gets 8.
        InitializePageFileCfgChangeData.Item(MylistviewItemCounter) = _
            InitializeBootcfgSystemSharedSwitchData()

        MylistviewItemCounter += 1
        InitializePageFileCfgChangeData.Item(MylistviewItemCounter) = _
            InitializeBootcfgUserSharedSwitchData()

        MylistviewItemCounter += 1
        InitializePageFileCfgChangeData.Item(MylistviewItemCounter) = _
            InitializeBootcfgPasswordSharedSwitchData()

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        MylistviewItemSyntaxCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "InitialSize"
        TempStruct.Switch = "/I"
        ' /I and /M each list /SYS, and /SYS lists both of them back, so the exclusion is recorded
        ' on both sides. Edit both entries if one changes.
        TempStruct.ExclusiveList = "-/SYS-"
        TempStruct.IsRequired = True
        TempStruct.InputControlType = InputControlTypeEnum.TextBox
        TempStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        TempStruct.SyntaxID = MylistviewItemSyntaxCounter
        InitializePageFileCfgChangeData.Item(MylistviewItemCounter) = TempStruct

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
        InitializePageFileCfgChangeData.Item(MylistviewItemCounter) = TempStruct

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        MylistviewItemSyntaxCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "SystemManaged"
        TempStruct.Switch = "/SYS"
        ' Each entry is wrapped in dashes, so "-/M-/I-" holds /M and /I.
        TempStruct.ExclusiveList = "-/M-/I-"
        TempStruct.IsRequired = True
        TempStruct.InputControlType = InputControlTypeEnum.CheckBox
        TempStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        TempStruct.SyntaxID = MylistviewItemSyntaxCounter
        InitializePageFileCfgChangeData.Item(MylistviewItemCounter) = TempStruct

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        MylistviewItemSyntaxCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "VolumeLetter(s)"
        TempStruct.Switch = "/VO"
        TempStruct.IsRequired = True
        TempStruct.InputControlType = InputControlTypeEnum.TextBox
        TempStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        TempStruct.SyntaxID = MylistviewItemSyntaxCounter
        InitializePageFileCfgChangeData.Item(MylistviewItemCounter) = TempStruct

        'The object TempStructForHelp can be used for all help items
        'and is then assigned to the array with different properties
        'for unique data (ie.-name, switch and SyntaxID)
        'We need to instantiate again in order to clear data from
        'previous properties
        TempStructForHelp = New Form1.MyListviewItemStruct()
        ' The help item is built with New rather than InitializeMylisviewItemStruct, so it holds
        ' default values plus only the fields set below.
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
        InitializePageFileCfgChangeData.Item(MylistviewItemCounter) = TempStructForHelp

        'Maintain count and array dimension integrity
        ReDim Preserve InitializePageFileCfgChangeData.Item(MylistviewItemCounter)
        ' With 8 items the counter ends at 7. The ReDim Preserve trims the 26 slots to indexes 0
        ' to 7, and Count must be 8, one more than the last index.
        InitializePageFileCfgChangeData.Count = MylistviewItemCounter + 1

    End Function

End Module
