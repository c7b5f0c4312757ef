Option Compare Text
Option Strict On
Option Explicit On 


Module PageFileCfg_Delete

    ''' <summary>
    ''' Builds the switch list for the page-file delete operation. It holds the three shared
    ''' entries, VolumeLetter(s) and Help, 5 items in all. It is rebuilt on every call.
    ''' </summary>
    Public Function InitializePageFileCfgDeleteData() As Form1.MyListviewItemsStruct

        InitializePageFileCfgDeleteData = New Form1.MyListviewItemsStruct()

        'Set the array size to be some number high enough so enough memory can be allocated
        'for all the objects you will add in this instance. It will be resized with exact
        'number later
        ReDim InitializePageFileCfgDeleteData.Item(25)
        ' This is a leaf list, and no item is selected at the start.
        InitializePageFileCfgDeleteData.ExtractDataOfSelectedItemOnly = False
        InitializePageFileCfgDeleteData.CurrentlySelectedItem = -1
        InitializePageFileCfgDeleteData.IsEndOfBranch = True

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
        ' The shared entries take indexes 0 to 2. The counter starts at 7, so VolumeLetter(s) gets
        ' SyntaxID 8 and Help gets 9.
        InitializePageFileCfgDeleteData.Item(MylistviewItemCounter) = _
            InitializeBootcfgSystemSharedSwitchData()

        MylistviewItemCounter += 1
        InitializePageFileCfgDeleteData.Item(MylistviewItemCounter) = _
            InitializeBootcfgUserSharedSwitchData()

        MylistviewItemCounter += 1
        InitializePageFileCfgDeleteData.Item(MylistviewItemCounter) = _
            InitializeBootcfgPasswordSharedSwitchData()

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
        InitializePageFileCfgDeleteData.Item(MylistviewItemCounter) = TempStruct

        'The object TempStructForHelp can be used for all help items
        'and is then assigned to the array with different properties
        'for unique data (ie.-name, switch and SyntaxID)
        'We need to instantiate again in order to clear data from
        'previous properties
        TempStructForHelp = New Form1.MyListviewItemStruct()
        ' Help is created with New, not InitializeMylisviewItemStruct, so it carries only default
        ' values plus the fields below.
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
        InitializePageFileCfgDeleteData.Item(MylistviewItemCounter) = TempStructForHelp

        'Maintain count and array dimension integrity
        ReDim Preserve InitializePageFileCfgDeleteData.Item(MylistviewItemCounter)
        ' The counter ends at 4. The ReDim Preserve keeps indexes 0 to 4, and Count is 5.
        InitializePageFileCfgDeleteData.Count = MylistviewItemCounter + 1

    End Function

End Module
