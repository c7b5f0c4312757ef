' Builds the top level of the BootCFG tree: eleven sub-commands, each holding its switch text and
' a sub-list returned by the matching BOOTCFG_ module. One call therefore builds every branch
' below it immediately. Unlike the leaf lists, this list sets ExtractDataOfSelectedItemOnly and a
' ParentName and leaves IsEndOfBranch unset.
Option Compare Text
Module BootConfig
    Public Function InitializeBootConfigData() As Form1.MyListviewItemsStruct
        Dim ListviewItems As Form1.MyListviewItemsStruct
        ListviewItems = New Form1.MyListviewItemsStruct
        ' Count 11 must agree with the ReDim upper bound 10 and with the Index values 0 to 10
        ' assigned below. Each Index equals the slot it is stored in, and every entry uses
        ' SyntaxID 2.
        ListviewItems.Count = 11
        ReDim ListviewItems.Item(10)
        ListviewItems.ExtractDataOfSelectedItemOnly = True
        ListviewItems.CurrentlySelectedItem = -1
        ListviewItems.ParentName = "BootCFG"
        ' Fields are written directly on the array elements. Elements of an array of structures
        ' are variables, so these writes change the stored items and no local copy is needed,
        ' unlike in the leaf modules.
        ListviewItems.Item(0).NameText = "AddSwitches"
        ListviewItems.Item(0).SyntaxID = 2
        ListviewItems.Item(0).Switch = "/addsw"
        ListviewItems.Item(0).Index = 0
        ' Each SubListviewItems call runs its module's builder right here, so any failure in a
        ' branch builder surfaces while this top level is being built.
        ListviewItems.Item(0).SubListviewItems = BOOTCFG_AddSwitches.InitializeBOOTCFGAddSwitchesData
        ListviewItems.Item(1).NameText = "Copy"
        ListviewItems.Item(1).SyntaxID = 2
        ListviewItems.Item(1).Switch = "/copy"
        ListviewItems.Item(1).Index = 1
        ListviewItems.Item(1).SubListviewItems = BOOTCFG_Copy.InitializeBOOTCFGCopyData
        ListviewItems.Item(2).NameText = "Debug1394"
        ListviewItems.Item(2).SyntaxID = 2
        ListviewItems.Item(2).Switch = "/dbg1394"
        ListviewItems.Item(2).Index = 2
        ListviewItems.Item(2).SubListviewItems = BOOTCFG_Debug1394.InitializeBOOTCFGDebug1394Data
        ListviewItems.Item(3).NameText = "Debug"
        ListviewItems.Item(3).SyntaxID = 2
        ListviewItems.Item(3).Switch = "/debug"
        ListviewItems.Item(3).Index = 3
        ListviewItems.Item(3).SubListviewItems = BOOTCFG_Debug.InitializeBOOTCFGDebugData
        ListviewItems.Item(4).NameText = "Default"
        ListviewItems.Item(4).SyntaxID = 2
        ListviewItems.Item(4).Switch = "/default"
        ListviewItems.Item(4).Index = 4
        ListviewItems.Item(4).SubListviewItems = BOOTCFG_Default.InitializeBOOTCFGDefaultData
        ListviewItems.Item(5).NameText = "Delete"
        ListviewItems.Item(5).SyntaxID = 2
        ListviewItems.Item(5).Switch = "/delete"
        ListviewItems.Item(5).Index = 5
        ListviewItems.Item(5).SubListviewItems = BOOTCFG_Delete.InitializeBOOTCFGDeleteData
        ListviewItems.Item(6).NameText = "EMS"
        ListviewItems.Item(6).SyntaxID = 2
        ListviewItems.Item(6).Switch = "/ems"
        ListviewItems.Item(6).Index = 6
        ListviewItems.Item(6).SubListviewItems = BOOTCFG_EMS.InitializeBOOTCFGEMSData
        ListviewItems.Item(7).NameText = "Query"
        ListviewItems.Item(7).SyntaxID = 2
        ListviewItems.Item(7).Switch = "/query"
        ListviewItems.Item(7).Index = 7
        ' Query is the only top-level entry set to run on double-click; its sub-list holds just
        ' the three shared switches and Help.
        ListviewItems.Item(7).ExecuteOnDBLClick = True
        ListviewItems.Item(7).SubListviewItems = BOOTCFG_Query.InitializeBOOTCFGQueryData
        ListviewItems.Item(8).NameText = "Raw"
        ListviewItems.Item(8).SyntaxID = 2
        ListviewItems.Item(8).Switch = "/raw"
        ListviewItems.Item(8).Index = 8
        ListviewItems.Item(8).SubListviewItems = BOOTCFG_RAW.InitializeBOOTCFGRAWData
        ListviewItems.Item(9).NameText = "RemSwitches"
        ListviewItems.Item(9).SyntaxID = 2
        ListviewItems.Item(9).Switch = "/rmsw"
        ListviewItems.Item(9).Index = 9
        ListviewItems.Item(9).SubListviewItems = BOOTCFG_RemoveSwitches.InitializeBOOTCFGRemoveSwitchesData
        ListviewItems.Item(10).NameText = "Timeout"
        ListviewItems.Item(10).SyntaxID = 2
        ListviewItems.Item(10).Switch = "/timeout"
        ListviewItems.Item(10).Index = 10
        ' Timeout is the last slot, index 10, which is the upper bound set by the ReDim above.
        ListviewItems.Item(10).SubListviewItems = BOOTCFG_Timeout.InitializeBOOTCFGTimeoutData
        Return ListviewItems
    End Function

End Module
