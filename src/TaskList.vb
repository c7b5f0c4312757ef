' Builds the option list for the TaskList command, which ProcessAndServices attaches to its
' TaskList root. It follows the same pattern as the TaskKill list: a running index fills a 26-slot
' scratch array, a help entry goes last, and the array is trimmed so Count and the array length
' agree. Its distinctive entries are a trio, /M, /SVC and /V, that exclude one another, and an
' output-format choice backed by a three-item combo box list.
Option Compare Text

Module TaskList
    Public Function InitializeTaskListData() As Form1.MyListviewItemsStruct

        Dim InitializeTaskList As New Form1.MyListviewItemsStruct
        With InitializeTaskList
            .Item = New Form1.MyListviewItemStruct(25) {}
            .ExtractDataOfSelectedItemOnly = False
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
        End With
        Dim myitem As New Form1.MyListviewItemStruct
        Dim myHelpitem As Form1.MyListviewItemStruct
        ' With i starting at -1 and k at 1, each entry gets Index i and SyntaxID i + 2. That runs
        ' from Index 0 and SyntaxID 2 for /S up to 9 and 11 for help.
        Dim i As Integer = -1
        Dim k As Integer = 1

        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "System"
            .Switch = "/S"
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskList.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "UserName"
            .Switch = "/U"
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskList.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "Password"
            .Switch = "/P"
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskList.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "Module"
            .Switch = "/M"
            ' /M, /SVC and /V each list the other two switches in ExclusiveList and share colour
            ' group 2. /M uses InputControlType 1, while the other two use type 2.
            .ExclusiveList = "/V-/SVC-"
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskList.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "DisplayServicesInEachProcess"
            .Switch = "/SVC"
            .ExclusiveList = "/M-/V-"
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskList.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "DisplayVerboseInformation"
            .Switch = "/V"
            .ExclusiveList = "/M-/SVC-"
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskList.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "Filter"
            .Switch = "/FI"
            ' Only the filter entry sets AlwaysQuote.
            .AlwaysQuote = True
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskList.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "OutputFormat"
            .Switch = "/FO"
            ' The combo list is sized by hand: Count 3 must match the array declared with upper
            ' bound 2. NameText and Switch are set separately for each choice; for example, index
            ' 0 has NameText Table and Switch TABLE.
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            .ComboBoxItems.Item(0).NameText = "Table"
            .ComboBoxItems.Item(0).Switch = "TABLE"
            .ComboBoxItems.Item(1).NameText = "List"
            .ComboBoxItems.Item(1).Switch = "LIST"
            .ComboBoxItems.Item(2).NameText = "CSV"
            .ComboBoxItems.Item(2).Switch = "CSV"
            ' InputControlType 4 appears only on this entry, the one that has ComboBoxItems.
            .InputControlType = 4
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskList.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "NoColumnHeader"
            .Switch = "/NH"
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = k
        End With

        InitializeTaskList.Item(i) = myitem

        ' myHelpitem starts from its declaration's default value, not from
        ' Form1.InitializeMylisviewItemStruct, so only the fields below are set.
        With myHelpitem
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = k

        End With
        InitializeTaskList.Item(i) = myHelpitem

        ' The last i is 9, so slots 0 to 9 survive the trim and Count becomes 10.
        ReDim Preserve InitializeTaskList.Item(i)
        InitializeTaskList.Count = i + 1

        Return InitializeTaskList

    End Function

End Module
