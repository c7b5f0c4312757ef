' Builds the argument list for the export command. Slots 0 to 2 hold the shared server, user and
' password entries. They are followed by an optional DecryptPassword, a required ConfigurationFile
' with a save dialog, a required SourceMetabasePath and two checkboxes, with a help entry last.
' The list is a branch end and is attached as the child of the Export item in the configuration
' list. The import list shares most of this layout and uses the same /d, /f, /sp, /inherited and
' /children switches.
Option Compare Text
Module IIS_Config_Export

    Public Function InitializeIISConfigExportData() As Form1.MyListviewItemsStruct

        Dim IIS_Config_Export_COLBUFF As Form1.MyListviewItemsStruct
        IIS_Config_Export_COLBUFF = New Form1.MyListviewItemsStruct
        With IIS_Config_Export_COLBUFF
            .Count = 9
            ' Count 9 gives ReDim .Item(8), so slots run from 0 to 8; Count and the number of
            ' filled slots must stay equal.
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

            ' DecryptPassword
            Dim AddItem As New Form1.MyListviewItemStruct

            With AddItem
                .Index = 3
                .NameText = "DecryptPassword"
                ' DecryptPassword is optional here; it is not marked required, although it is
                ' quoted if it has a space.
                .Switch = "/d"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID stays three above Index throughout this list: 6 at Index 3, up to 11
                ' for Help at Index 8.
                .SyntaxID = 6
            End With
            .Item(3) = AddItem

            ' ConfigurationFile
            Dim AddItem2 As New Form1.MyListviewItemStruct

            With AddItem2
                .Index = 4
                .NameText = "ConfigurationFile"
                .Switch = "/f"
                ' The export list offers the save dialog for /f, while the import list offers the
                ' open dialog for the same switch.
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(4) = AddItem2

            ' SourceMetabasePath
            Dim AddItem3 As New Form1.MyListviewItemStruct

            With AddItem3
                .Index = 5
                .NameText = "SourceMetabasePath"
                .Switch = "/sp"
                ' A metabase path is no file path, so no browse dialog is offered; the import
                ' list does the same for both its paths.
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            .Item(5) = AddItem3

            ' ExportInheritedSettings
            Dim AddItem4 As New Form1.MyListviewItemStruct

            With AddItem4
                .Index = 6
                .NameText = "ExportInheritedSettings"
                .Switch = "/inherited"
                ' The two checkbox entries set neither IsRequired nor QuoteIfSpace, so only their
                ' switch and color are set.
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            .Item(6) = AddItem4

            ' ExportChildNodeConfig
            Dim AddItem5 As New Form1.MyListviewItemStruct

            With AddItem5
                .Index = 7
                .NameText = "ExportChildNodeConfig"
                .Switch = "/children"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With
            .Item(7) = AddItem5

            ' Add Help
            Dim AddItemHelp As New Form1.MyListviewItemStruct

            With AddItemHelp
                .Index = 8
                .NameText = "Help"
                ' The help switch includes the subcommand, giving /export /?.
                .Switch = "/export /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With
            .Item(8) = AddItemHelp

        End With

        Return IIS_Config_Export_COLBUFF

    End Function

End Module
