' Builds the Process and Services branch of the command tree from six command roots: At, Net,
' Shutdown, SystemInfo, TaskKill and TaskList. Each root carries, as SubListviewItems, the option
' list returned by that command's own initializer. The entries go into a 26-slot scratch array,
' which is then trimmed to the number filled. The finished collection is stored in the public
' module field before it is returned, so the last built tree can also be read from there.
Option Compare Text

Module ProcessAndServices

    ''' <summary>
    ''' Holds the tree from the last call to the function below. Until that call runs, it is just an
    ''' empty New value.
    ''' </summary>
    Public ProcessAndServicesVirtualListviewTree_ As New Form1.MyListviewItemsStruct

    Public Function InitializeProcessAndServicesVirtualListviewTree_Items() As CommandXpress.Form1.MyListviewItemsStruct

        Dim virtualTree As New Form1.MyListviewItemsStruct
        With virtualTree
            .Item = New Form1.MyListviewItemStruct(25) {}
            ' Unlike the option lists built for each command, this root list sets
            ' ExtractDataOfSelectedItemOnly to True.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
        End With
        Dim myitem As New Form1.MyListviewItemStruct
        Dim i As Integer = -1
        ' k is never incremented here, so every root gets SyntaxID 1. i rises by one per entry, so
        ' each Index matches its slot.
        Dim k As Integer = 1

        With myitem
            
            ' myitem is reset from Form1.InitializeMylisviewItemStruct first, so fields set for
            ' the previous command do not carry over.
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            .Index = i
            .NameText = "At"
            .Switch = "At"
            .IsCommandRoot = True
            .ExecuteOnDBLClick = True
            .SubListviewItems = At.InitializeAtData()
            .SyntaxID = k
        End With
        
        virtualTree.Item(myitem.Index) = myitem

        With myitem
            
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            .Index = i
            .NameText = "Net"
            .Switch = "Net"
            .IsCommandRoot = True
            ' Net is the only root that does not set ExecuteOnDBLClick.
            .SubListviewItems = ProcessAndServices_Net.InitializeProcessAndServicesNetData()
            .SyntaxID = k
        End With
        
        virtualTree.Item(myitem.Index) = myitem

        With myitem
            
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            .Index = i
            .NameText = "Shutdown"
            .Switch = "Shutdown"
            .IsCommandRoot = True
            .ExecuteOnDBLClick = True
            .SubListviewItems = Shutdown.InitializeShutDownData()
            .SyntaxID = k
        End With
        virtualTree.Item(myitem.Index) = myitem

        With myitem
            
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            .Index = i
            .NameText = "SystemInfo"
            .Switch = "Systeminfo"
            .IsCommandRoot = True
            .ExecuteOnDBLClick = True
            .SubListviewItems = SystemInfo.InitializeSystemInfoData()
            .SyntaxID = k
        End With
        virtualTree.Item(myitem.Index) = myitem


        With myitem
            
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            .Index = i
            .NameText = "TaskKill"
            .Switch = "Taskkill"
            .IsCommandRoot = True
            .ExecuteOnDBLClick = True
            .SubListviewItems = TaskKill.InitializeTaskKillData()
            .SyntaxID = k
        End With
        virtualTree.Item(myitem.Index) = myitem

        With myitem
            
            myitem = Form1.InitializeMylisviewItemStruct()
            i = i + 1
            .Index = i
            .NameText = "TaskList"
            .Switch = "Tasklist"
            .ExecuteOnDBLClick = True
            .IsCommandRoot = True
            .SubListviewItems = TaskList.InitializeTaskListData()
            .SyntaxID = k
        End With
        

        virtualTree.Item(myitem.Index) = myitem

        ' After the sixth entry i is 5, so ReDim Preserve keeps slots 0 to 5 and Count becomes 6.
        ' Roots can be added this way up to the 26 slots allocated above.
        ReDim Preserve virtualTree.Item(i)
        virtualTree.Count = i + 1
        ProcessAndServicesVirtualListviewTree_ = virtualTree

        Return ProcessAndServicesVirtualListviewTree_

    End Function

End Module
