' Builds the argument list for the save command, which has no arguments of its own: only the
' shared server, user and password entries and a help entry, four slots in all. It is the child
' list of the Save item in the configuration list.
Option Compare Text
Module IIS_Config_Save

    Public Function InitializeIISConfigSaveData() As Form1.MyListviewItemsStruct

        Dim IIS_Config_Save_COLBUFF As Form1.MyListviewItemsStruct
        IIS_Config_Save_COLBUFF = New Form1.MyListviewItemsStruct
        With IIS_Config_Save_COLBUFF
            .Count = 4
            ' Count 4 gives slots 0 to 3; Help takes slot 3 with SyntaxID 6, three above its
            ' Index.
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            ' Server
            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData

            ' User
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData

            ' Password
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData

            ' Add Help
            Dim AddItemHelp As New Form1.MyListviewItemStruct

            With AddItemHelp
                .Index = 3
                .NameText = "Help"
                ' The help switch names the subcommand, giving /save /?.
                .Switch = "/save /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With
            .Item(3) = AddItemHelp

        End With

        Return IIS_Config_Save_COLBUFF

    End Function

End Module
