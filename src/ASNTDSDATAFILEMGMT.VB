Option Compare Text
Imports System.IO
Friend Module NTDSUtility_FileMgmt

    Public Function InitializeNTDSUtilityFileMgmtData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(13) {}
        data.Count = 14
        data.ExtractDataOfSelectedItemOnly = True
        data.CurrentlySelectedItem = -1
        data.Item(0).NameText = "FileMgmt->>"
        data.Item(0).Switch = "Files"   'This switch is actually Syn 1
        data.Item(0).SyntaxID = 1
        data.Item(0).Index = 0
        data.Item(0).IsLeaf = True
        data.Item(0).ExecuteOnDBLClick = True

        data.Item(1).NameText = "CompactTo"
        data.Item(1).Switch = "Compact to"
        data.Item(1).SyntaxID = 1
        data.Item(1).Index = 1
        data.Item(1).SubListviewItems = NTDSUtility_FileMgmt_CompactTo.InitializeNTDSUtilityFileMgmtCompactToData()

        data.Item(2).NameText = "Header"
        data.Item(2).Switch = "Header"
        data.Item(2).SyntaxID = 1
        data.Item(2).Index = 2
        data.Item(2).IsLeaf = True
        data.Item(2).ExecuteOnDBLClick = True

        data.Item(3).NameText = "Help"
        data.Item(3).Switch = "Help"
        data.Item(3).SyntaxID = 1
        data.Item(3).Index = 3
        data.Item(3).ExecuteOnDBLClick = True
        data.Item(3).IsLeaf = True

        data.Item(4).NameText = "Information"
        data.Item(4).Switch = "Info"
        data.Item(4).SyntaxID = 1
        data.Item(4).Index = 4
        data.Item(4).IsLeaf = True
        data.Item(4).ExecuteOnDBLClick = True

        data.Item(5).NameText = "Integrity"
        data.Item(5).Switch = "Integrity"
        data.Item(5).SyntaxID = 1
        data.Item(5).Index = 5
        data.Item(5).ExecuteOnDBLClick = True
        data.Item(5).IsLeaf = True

        data.Item(6).NameText = "MoveDBTo"
        data.Item(6).Switch = "Move DB to"
        data.Item(6).SyntaxID = 1
        data.Item(6).Index = 6
        data.Item(6).SubListviewItems = NTDSUtility_FileMgmt_MoveDBTo.InitializeNTDSUtilityFileMgmtMoveDBToData()

        data.Item(7).NameText = "MoveLogsTo"
        data.Item(7).Switch = "Move logs to"
        data.Item(7).SyntaxID = 1
        data.Item(7).Index = 7
        data.Item(7).SubListviewItems = NTDSUtility_FileMgmt_MoveLogsTo.InitializeNTDSUtilityFileMgmtMoveLogsToData()

        data.Item(8).NameText = "Recover"
        data.Item(8).Switch = "Recover"
        data.Item(8).SyntaxID = 1
        data.Item(8).Index = 8
        data.Item(8).ExecuteOnDBLClick = True
        data.Item(8).IsLeaf = True

        data.Item(9).NameText = "SetPathBackup"
        data.Item(9).Switch = "Set path backup"
        data.Item(9).SyntaxID = 1
        data.Item(9).Index = 9
        data.Item(9).SubListviewItems = NTDSUtility_FileMgmt_SetPathBackup.InitializeNTDSUtilityFileMgmtSetPathBackupData()

        data.Item(10).NameText = "SetPathDB"
        data.Item(10).Switch = "Set path db"
        data.Item(10).SyntaxID = 1
        data.Item(10).Index = 10
        data.Item(10).SubListviewItems = NTDSUtility_FileMgmt_SetPathDB.InitializeNTDSUtilityFileMgmtSetPathDBData()

        data.Item(11).NameText = "SetPathLogs"
        data.Item(11).Switch = "Set path logs"
        data.Item(11).SyntaxID = 1
        data.Item(11).Index = 11
        data.Item(11).SubListviewItems = NTDSUtility_FileMgmt_SetPathLogs.InitializeNTDSUtilityFileMgmtSetPathLogsData()

        data.Item(12).NameText = "SetPathWrkDir"
        data.Item(12).Switch = "Set path working dir"
        data.Item(12).SyntaxID = 1
        data.Item(12).Index = 12
        data.Item(12).SubListviewItems = NTDSUtility_FileMgmt_SetPathWrkDir.InitializeNTDSUtilityFileMgmtSetPathWrkDirData()


        data.Item(13).NameText = "<<- Quit"
        data.Item(13).Switch = "Quit"
        data.Item(13).SyntaxID = 1
        data.Item(13).Index = 13
        data.Item(13).ExecuteOnDBLClick = True
        data.Item(13).IsLeaf = True

        Return data

    End Function

End Module

Friend Module NTDSUtility_FileMgmt_CompactTo

    Public Function InitializeNTDSUtilityFileMgmtCompactToData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(0) {}
        data.Count = 1
        data.ExtractDataOfSelectedItemOnly = False
        data.IsEndOfBranch = True
        data.CurrentlySelectedItem = -1


        With data.Item(0)
            .Index = 0
            .NameText = "TargetDirectory"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With


        Return data

    End Function

End Module

Friend Module NTDSUtility_FileMgmt_MoveDBTo

    Public Function InitializeNTDSUtilityFileMgmtMoveDBToData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(0) {}
        data.Count = 1
        data.ExtractDataOfSelectedItemOnly = False
        data.IsEndOfBranch = True
        data.CurrentlySelectedItem = -1


        With data.Item(0)
            .Index = 0
            .NameText = "TargetDirectory"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With


        Return data

    End Function

End Module

Friend Module NTDSUtility_FileMgmt_MoveLogsTo

    Public Function InitializeNTDSUtilityFileMgmtMoveLogsToData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(0) {}
        data.Count = 1
        data.ExtractDataOfSelectedItemOnly = False
        data.IsEndOfBranch = True
        data.CurrentlySelectedItem = -1


        With data.Item(0)
            .Index = 0
            .NameText = "TargetDirectory"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With


        Return data

    End Function

End Module

Friend Module NTDSUtility_FileMgmt_SetPathBackup

    Public Function InitializeNTDSUtilityFileMgmtSetPathBackupData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(0) {}
        data.Count = 1
        data.ExtractDataOfSelectedItemOnly = False
        data.IsEndOfBranch = True
        data.CurrentlySelectedItem = -1


        With data.Item(0)
            .Index = 0
            .NameText = "TargetDirectory"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With


        Return data

    End Function

End Module

Friend Module NTDSUtility_FileMgmt_SetPathDB

    Public Function InitializeNTDSUtilityFileMgmtSetPathDBData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(0) {}
        data.Count = 1
        data.ExtractDataOfSelectedItemOnly = False
        data.IsEndOfBranch = True
        data.CurrentlySelectedItem = -1


        With data.Item(0)
            .Index = 0
            .NameText = "TargetDirectory"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With


        Return data

    End Function

End Module

Friend Module NTDSUtility_FileMgmt_SetPathLogs

    Public Function InitializeNTDSUtilityFileMgmtSetPathLogsData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(0) {}
        data.Count = 1
        data.ExtractDataOfSelectedItemOnly = False
        data.IsEndOfBranch = True
        data.CurrentlySelectedItem = -1


        With data.Item(0)
            .Index = 0
            .NameText = "TargetDirectory"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With


        Return data

    End Function

End Module

Friend Module NTDSUtility_FileMgmt_SetPathWrkDir

    Public Function InitializeNTDSUtilityFileMgmtSetPathWrkDirData() As Form1.MyListviewItemsStruct
        Dim data As Form1.MyListviewItemsStruct

        data = New Form1.MyListviewItemsStruct
        data.Item = New Form1.MyListviewItemStruct(0) {}
        data.Count = 1
        data.ExtractDataOfSelectedItemOnly = False
        data.IsEndOfBranch = True
        data.CurrentlySelectedItem = -1


        With data.Item(0)
            .Index = 0
            .NameText = "TargetDirectory"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With


        Return data

    End Function

End Module
