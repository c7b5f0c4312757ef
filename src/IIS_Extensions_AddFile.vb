' Builds the argument list for adding a file. The shared server, user and password entries come
' first. Then come FilePath with an open dialog, an Access combo box, an ID, a
' DeleteFromRestrictionList combo box and a ShortDescription, all required, with a help entry
' last. The list is a branch end. No entry besides Help sets a Switch; the combo boxes carry their
' values in their own item switches.
Option Compare Text
Module IIS_Extensions_AddFile

    Public Function InitializeIISExtensionsAddFileData() As Form1.MyListviewItemsStruct

        Dim IIS_Extensions_AddFile_COLBUFF As Form1.MyListviewItemsStruct
        IIS_Extensions_AddFile_COLBUFF = New Form1.MyListviewItemsStruct
        With IIS_Extensions_AddFile_COLBUFF
            .Count = 9
            ' Count 9 gives ReDim .Item(8), so slots run from 0 to 8.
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

            ' FilePath
            Dim AddItem As New Form1.MyListviewItemStruct

            With AddItem
                .Index = 3
                .NameText = "FilePath"
                ' FilePath is the only entry in this list with a browse dialog, and it is an open
                ' dialog.
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            .Item(3) = AddItem

            ' Access
            Dim AddItem2 As New Form1.MyListviewItemStruct

            With AddItem2
                .Index = 4
                .NameText = "Access"
                ' The combo box count is set first and then used to size its array: Count 2 gives
                ' ReDim .ComboBoxItems.Item(1), so slots 0 and 1.
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "Enable"
                ' Each combo choice stores its value in Switch: Enable maps to "1" and Disable
                ' maps to "0".
                .ComboBoxItems.Item(0).Switch = "1"

                .ComboBoxItems.Item(1).NameText = "Disable"
                .ComboBoxItems.Item(1).Switch = "0"

                .InputControlType = InputControlTypeEnum.ComboBox
                .IsRequired = True
                ' Access is flagged QuoteIfSpace, but DeleteFromRestrictionList is not.
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(4) = AddItem2

            ' ID
            Dim AddItem3 As New Form1.MyListviewItemStruct

            With AddItem3
                .Index = 5
                .NameText = "ID"
                ' ID is required but is not flagged QuoteIfSpace, while ShortDescription is.
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            .Item(5) = AddItem3

            ' DeleteFromRestrictionList
            Dim AddItem4 As New Form1.MyListviewItemStruct

            With AddItem4
                .Index = 6
                .NameText = "DeleteFromRestrictionList"
                ' Here InputControlType is set before the combo items, while Access sets it after
                ' them. Both only assign fields, so the order has no effect on the result.
                .InputControlType = InputControlTypeEnum.ComboBox
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "Yes"
                ' Yes maps to "1" and No maps to "0", the same values Enable and Disable use
                ' above.
                .ComboBoxItems.Item(0).Switch = "1"

                .ComboBoxItems.Item(1).NameText = "No"
                .ComboBoxItems.Item(1).Switch = "0"

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            .Item(6) = AddItem4

            ' ShortDescription
            Dim AddItem5 As New Form1.MyListviewItemStruct

            With AddItem5
                .Index = 7
                .NameText = "ShortDescription"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID stays three above Index: 10 at Index 7, and 11 for Help at Index 8.
                .SyntaxID = 10
            End With
            .Item(7) = AddItem5

            ' Add Help
            Dim AddItemHelp As New Form1.MyListviewItemStruct

            With AddItemHelp
                .Index = 8
                .NameText = "Help"
                ' This help switch names the subcommand (/addfile /?), while the other extension
                ' lists use a bare /?.
                .Switch = "/addfile /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With
            .Item(8) = AddItemHelp

        End With

        Return IIS_Extensions_AddFile_COLBUFF

    End Function

End Module
