' Builds the argument list for adding an application dependency. Slots 0 to 2 hold the shared
' server, user and password entries, followed by a required ApplicationName, a required ID(s) and
' a help entry. It is marked as a branch end.
Option Compare Text
Module IIS_Extensions_AddDependency

    Public Function InitializeIISExtensionsAddDependencyData() As Form1.MyListviewItemsStruct

        Dim IIS_Extensions_AddDependency_COLBUFF As Form1.MyListviewItemsStruct
        IIS_Extensions_AddDependency_COLBUFF = New Form1.MyListviewItemsStruct
        With IIS_Extensions_AddDependency_COLBUFF
            .Count = 6
            ' Count 6 gives ReDim .Item(5), so slots run from 0 to 5.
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

            ' Application
            Dim AddItem As New Form1.MyListviewItemStruct

            With AddItem
                .Index = 3
                ' Neither ApplicationName nor ID(s) sets a Switch, unlike the entries in the
                ' config and backup lists; only their name and flags are filled.
                .NameText = "ApplicationName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID is Index plus three here as well: 6, 7 and 8 for slots 3 to 5.
                .SyntaxID = 6
            End With
            .Item(3) = AddItem

            ' ID(s)
            Dim AddItem2 As New Form1.MyListviewItemStruct

            With AddItem2
                .Index = 4
                ' ID(s) is required but not flagged QuoteIfSpace, unlike ApplicationName.
                .NameText = "ID(s)"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(4) = AddItem2

            ' Add Help
            Dim AddItemHelp As New Form1.MyListviewItemStruct

            With AddItemHelp
                .Index = 5
                .NameText = "Help"
                ' The help switch is a bare /?, without a subcommand in front of it.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
            .Item(5) = AddItemHelp

        End With

        Return IIS_Extensions_AddDependency_COLBUFF

    End Function

End Module
