Option Compare Text
Option Strict On
Option Explicit On 


Module PageFileConfig

    ''' <summary>
    ''' Builds the four page-file operations. Each operation carries its own switch list, and those
    ''' lists are rebuilt on every call.
    ''' </summary>
    Public Function InitializePageFileCfgData() As Form1.MyListviewItemsStruct

        InitializePageFileCfgData = New Form1.MyListviewItemsStruct()

        'Set the array size to be some number high enough so enough memory can be allocated
        'for all the objects you will add in this instance. It will be resized with exact
        'number later
        ReDim InitializePageFileCfgData.Item(25)
        ' This is set True here, while each sub-list sets it False. IsEndOfBranch is left unset
        ' because these items lead to further lists.
        InitializePageFileCfgData.ExtractDataOfSelectedItemOnly = True
        InitializePageFileCfgData.CurrentlySelectedItem = -1


        'Declare a dummy structure to be used as a holder
        'when loading actual structure with data
        'This is done for code clarity and maintenance
        Dim TempStruct As New Form1.MyListviewItemStruct()

        'Set array item index
        Dim MylistviewItemCounter As Integer = -1

        'Set Command SyntaxID
        Dim CommandSyntaxID As Integer = 2


        '**Supply options required to produce a valid command
        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        ' All four options share SyntaxID 2. The tool entry above them uses 1, and the leaf
        ' switches start at 8.
        MylistviewItemCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "Change"
        TempStruct.Switch = "/change"
        TempStruct.SubListviewItems = InitializePageFileCfgChangeData()

        TempStruct.SyntaxID = CommandSyntaxID
        ' The item is stored at Item(Index), so the slot and the Index value always match.
        InitializePageFileCfgData.Item(TempStruct.Index) = TempStruct

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "Create"
        TempStruct.Switch = "/create"
        TempStruct.SubListviewItems = InitializePageFileCfgCreateData()

        TempStruct.SyntaxID = CommandSyntaxID
        InitializePageFileCfgData.Item(TempStruct.Index) = TempStruct


        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "Delete"
        TempStruct.Switch = "/delete"
        TempStruct.SubListviewItems = InitializePageFileCfgDeleteData()

        TempStruct.SyntaxID = CommandSyntaxID
        InitializePageFileCfgData.Item(TempStruct.Index) = TempStruct

        TempStruct = My.Forms.Form1.InitializeMylisviewItemStruct()
        MylistviewItemCounter += 1
        TempStruct.Index = MylistviewItemCounter
        TempStruct.NameText = "Query"
        TempStruct.Switch = "/query"
        ' Query is the only one of the four that sets ExecuteOnDBLClick.
        TempStruct.ExecuteOnDBLClick = True
        TempStruct.SubListviewItems = InitializePageFileCfgQueryData()

        TempStruct.SyntaxID = CommandSyntaxID
        InitializePageFileCfgData.Item(TempStruct.Index) = TempStruct

        'Maintain count and array dimension integrity
        ReDim Preserve InitializePageFileCfgData.Item(MylistviewItemCounter)
        ' Four options give indexes 0 to 3 and a Count of 4.
        InitializePageFileCfgData.Count = MylistviewItemCounter + 1

    End Function

End Module
