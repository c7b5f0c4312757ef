' Builds the option list for the TaskKill command, which ProcessAndServices attaches to its
' TaskKill root. The entries are /S, /U, /P, /F, /FI, the paired /PID and /IM, /T, and a trailing
' help entry. Each entry goes into the next slot of a 26-slot scratch array using a running index.
' The array is then trimmed to the filled length, so entries can be added or reordered without
' resizing by hand.
Option Compare Text

Module TaskKill
    Public Function InitializeTaskKillData() As Form1.MyListviewItemsStruct

        Dim InitializeTaskKill As New Form1.MyListviewItemsStruct
        With InitializeTaskKill
            .Item = New Form1.MyListviewItemStruct(25) {}
            .ExtractDataOfSelectedItemOnly = False
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
        End With
        Dim myitem As New Form1.MyListviewItemStruct
        Dim myHelpitem As Form1.MyListviewItemStruct
        ' i starts at -1 and k at 1, and both rise before each use. The first entry therefore gets
        ' Index 0 and SyntaxID 2, and SyntaxID stays Index + 2 through to the help entry.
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
        InitializeTaskKill.Item(i) = myitem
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
        InitializeTaskKill.Item(i) = myitem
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
        InitializeTaskKill.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "ForcefullyTerminateProcess(es)"
            .Switch = "/F"
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskKill.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "Filter"
            .Switch = "/FI"
            ' The filter entry is the only one in this list with AlwaysQuote set.
            .AlwaysQuote = True
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskKill.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "ProcessID"
            .Switch = "/PID"
            ' /PID and /IM each name the other's switch in ExclusiveList. They are the only
            ' entries here in colour group 3.
            .ExclusiveList = "-/IM-"
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskKill.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "ImageName"
            .Switch = "/IM"
            .ExclusiveList = "-/PID-"
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskKill.Item(i) = myitem
        With myitem
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            k = k + 1
            .Index = i
            .NameText = "TreeKill"
            .Switch = "/T"
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = k
        End With
        InitializeTaskKill.Item(i) = myitem


        ' myHelpitem is not reset through Form1.InitializeMylisviewItemStruct. It starts from the
        ' default value its declaration gives it, and the fields below are all it sets.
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
        InitializeTaskKill.Item(i) = myHelpitem

        ' After the help entry i is 8, so slots 0 to 8 are kept and Count becomes 9.
        ReDim Preserve InitializeTaskKill.Item(i)
        InitializeTaskKill.Count = i + 1

        Return InitializeTaskKill

    End Function


End Module
