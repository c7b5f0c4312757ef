' Builds the argument list for the restore command. The shared server, user and password entries
' come first, then BackupName, VersionNumber and BackupPassword, and a help entry comes last. The
' list is marked as the end of a branch, and the Restore item in the backup list takes it as its
' child list. Each entry added here stores its own array slot in Index.
Option Compare Text
Module IIS_Backup_Restore

    Public Function InitializeIISBackupRestoreData() As Form1.MyListviewItemsStruct

        Dim IIS_Backup_Restore_COLBUFF As Form1.MyListviewItemsStruct
        IIS_Backup_Restore_COLBUFF = New Form1.MyListviewItemsStruct
        With IIS_Backup_Restore_COLBUFF
            .Count = 7
            ' Count is set first and the array is sized from it: Count 7 gives ReDim .Item(6), so
            ' slots run from 0 to 6, and each slot is filled exactly once below.
            ReDim .Item(.Count - 1)

            ' The parent backup list sets this True, but this leaf list sets it False.
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            ' -1 is below every valid slot, so nothing starts selected.
            .CurrentlySelectedItem = -1

            ' Server
            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData

            ' User
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData

            ' Password
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData

            ' BackupName
            Dim AddItem As New Form1.MyListviewItemStruct

            With AddItem
                ' Index matches the slot the item goes into (3). SyntaxID stays three above Index:
                ' 6, 7, 8 and 9 for slots 3 to 6.
                .Index = 3
                .NameText = "BackupName"
                .Switch = "/b"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Only BackupName is marked required and quoted if it has a space; VersionNumber
                ' and BackupPassword leave both flags unset.
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            .Item(3) = AddItem

            ' VersionNumber
            Dim AddItem2 As New Form1.MyListviewItemStruct

            With AddItem2
                .Index = 4
                .NameText = "VersionNumber"
                .Switch = "/v"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(4) = AddItem2

            ' BackupPassword
            Dim AddItem3 As New Form1.MyListviewItemStruct

            With AddItem3
                .Index = 5
                .NameText = "BackupPassword"
                .Switch = "/e"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            .Item(5) = AddItem3

            ' Add Help
            Dim AddItemHelp As New Form1.MyListviewItemStruct

            With AddItemHelp
                .Index = 6
                .NameText = "Help"
                ' The help switch repeats the subcommand, so it reads /restore /? rather than a
                ' bare /?.
                .Switch = "/restore /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
            .Item(6) = AddItemHelp

        End With

        Return IIS_Backup_Restore_COLBUFF

    End Function

End Module
