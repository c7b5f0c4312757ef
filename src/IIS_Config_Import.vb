' Builds the argument list for the import command, the largest list in this set at eleven slots.
' The shared server, user and password entries come first. Then come an optional DecryptPassword,
' a required ConfigurationFile with an open dialog, the required source and destination metabase
' paths and three checkboxes, with a help entry last. The list is a branch end and is the child of
' the Import item in the configuration list. It matches the export list up to slot 5.
Option Compare Text
Module IIS_Config_Import

    Public Function InitializeIISConfigImportData() As Form1.MyListviewItemsStruct

        Dim IIS_Config_Import_COLBUFF As Form1.MyListviewItemsStruct
        IIS_Config_Import_COLBUFF = New Form1.MyListviewItemsStruct
        With IIS_Config_Import_COLBUFF
            .Count = 11
            ' Count 11 gives ReDim .Item(10), so slots run from 0 to 10; each is filled once
            ' below, the last by Help.
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            ' -1 is below slot 0, so nothing starts selected.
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
                .Switch = "/d"
                .InputControlType = InputControlTypeEnum.TextBox
                ' DecryptPassword is not marked required, the same as in the export list.
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID stays three above Index: 6 here at Index 3, rising to 13 for Help at
                ' Index 10.
                .SyntaxID = 6
            End With
            .Item(3) = AddItem

            ' ConfigurationFile
            Dim AddItem2 As New Form1.MyListviewItemStruct

            With AddItem2
                .Index = 4
                .NameText = "ConfigurationFile"
                .Switch = "/f"
                ' The import list offers an open dialog for /f, where the export list offers a
                ' save dialog for the same switch.
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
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
                ' The switch and flags here match the export list's SourceMetabasePath, including
                ' no browse dialog.
                .Switch = "/sp"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            .Item(5) = AddItem3

            ' DestinationMetabasePath
            Dim AddItem4 As New Form1.MyListviewItemStruct

            With AddItem4
                .Index = 6
                .NameText = "DestinationMetabasePath"
                .Switch = "/dp"
                ' This is typed like SourceMetabasePath, and both paths must be filled.
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            .Item(6) = AddItem4

            ' ImportInheritedSettings
            Dim AddItem5 As New Form1.MyListviewItemStruct

            With AddItem5
                .Index = 7
                .NameText = "ImportInheritedSettings"
                .Switch = "/inherited"
                ' The three checkboxes (/inherited, /children, /merge) set neither IsRequired nor
                ' QuoteIfSpace. /inherited and /children are the same switches the export list
                ' uses.
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With
            .Item(7) = AddItem5

            ' ImportChildNodeConfig
            Dim AddItem6 As New Form1.MyListviewItemStruct

            With AddItem6
                .Index = 8
                .NameText = "ImportChildNodeConfig"
                .Switch = "/children"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With
            .Item(8) = AddItem6

            ' MergeImportedWithExisting
            Dim AddItem7 As New Form1.MyListviewItemStruct

            With AddItem7
                .Index = 9
                .NameText = "MergeImportedWithExisting"
                .Switch = "/merge"
                ' /merge appears only in the import list; the export list has seven entries before
                ' its help entry, and this list has ten.
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With
            .Item(9) = AddItem7

            ' Add Help
            Dim AddItemHelp As New Form1.MyListviewItemStruct

            With AddItemHelp
                .Index = 10
                .NameText = "Help"
                ' The help switch names the subcommand, giving /import /?.
                .Switch = "/import /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 13
            End With
            .Item(10) = AddItemHelp

        End With

        Return IIS_Config_Import_COLBUFF

    End Function

End Module
