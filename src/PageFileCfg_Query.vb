Option Compare Text
Option Strict On
Option Explicit On 

Imports System.Collections.Generic

Module PageFileCfg_Query

    ''' <summary>
    ''' Builds the switch list for the page-file query operation. It holds the three shared entries,
    ''' OutputFormat, NoColumnHeader and Help, 6 items at indexes 0 to 5, rebuilt on every call.
    ''' </summary>
    Public Function InitializePageFileCfgQueryData() As Form1.MyListviewItemsStruct

        InitializePageFileCfgQueryData = New Form1.MyListviewItemsStruct()

        'Set the array size to be some number high enough so enough memory can be allocated
        'for all the objects you will add in this instance. It will be resized with exact
        'number later
        ReDim InitializePageFileCfgQueryData.Item(25)
        ' This is a leaf list with nothing selected at the start.
        InitializePageFileCfgQueryData.ExtractDataOfSelectedItemOnly = False
        InitializePageFileCfgQueryData.CurrentlySelectedItem = -1
        InitializePageFileCfgQueryData.IsEndOfBranch = True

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
        ' Indexes 0 to 2 hold the shared entries. The counter starts at 7, so OutputFormat gets
        ' SyntaxID 8, NoColumnHeader 9 and Help 10.
        InitializePageFileCfgQueryData.Item(MylistviewItemCounter) = _
            InitializeBootcfgSystemSharedSwitchData()

        MylistviewItemCounter += 1
        InitializePageFileCfgQueryData.Item(MylistviewItemCounter) = _
            InitializeBootcfgUserSharedSwitchData()

        MylistviewItemCounter += 1
        InitializePageFileCfgQueryData.Item(MylistviewItemCounter) = _
            InitializeBootcfgPasswordSharedSwitchData()

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        MylistviewItemSyntaxCounter += 1
        TempStruct.Index = MylistviewItemCounter
        ' The query items leave IsRequired unset, unlike the change and create items, which set it
        ' True.
        TempStruct.NameText = "OutputFormat"
        TempStruct.Switch = "/FO"

        'Add Combo items to listview item
        TempStruct.ComboBoxItems.Count = 3
        ' Count and the upper bound must agree. An upper bound of 2 gives the three slots Table,
        ' List and CSV, so adding a choice means raising both.
        ReDim TempStruct.ComboBoxItems.Item(2)
        TempStruct.ComboBoxItems.Item(0).NameText = "Table"
        TempStruct.ComboBoxItems.Item(0).Switch = "TABLE"
        TempStruct.ComboBoxItems.Item(1).NameText = "List"
        TempStruct.ComboBoxItems.Item(1).Switch = "LIST"
        TempStruct.ComboBoxItems.Item(2).NameText = "CSV"
        TempStruct.ComboBoxItems.Item(2).Switch = "CSV"

        TempStruct.InputControlType = InputControlTypeEnum.ComboBox
        TempStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        TempStruct.SyntaxID = MylistviewItemSyntaxCounter
        InitializePageFileCfgQueryData.Item(MylistviewItemCounter) = TempStruct

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        MylistviewItemSyntaxCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "NoColumnHeader"
        TempStruct.Switch = "/NH"
        TempStruct.InputControlType = InputControlTypeEnum.CheckBox
        TempStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        TempStruct.SyntaxID = MylistviewItemSyntaxCounter
        InitializePageFileCfgQueryData.Item(MylistviewItemCounter) = TempStruct

        'The object TempStructForHelp can be used for all help items
        'and is then assigned to the array with different properties
        'for unique data (ie.-name, switch and SyntaxID)
        'We need to instantiate again in order to clear data from
        'previous properties
        TempStructForHelp = New Form1.MyListviewItemStruct()
        ' Help is created with New rather than InitializeMylisviewItemStruct, so only the fields
        ' set below differ from their defaults.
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
        InitializePageFileCfgQueryData.Item(MylistviewItemCounter) = TempStructForHelp

        'Maintain count and array dimension integrity
        ReDim Preserve InitializePageFileCfgQueryData.Item(MylistviewItemCounter)
        ' The counter ends at 5. The ReDim Preserve keeps indexes 0 to 5, and Count is 6.
        InitializePageFileCfgQueryData.Count = MylistviewItemCounter + 1

    End Function

End Module
