' Builds the argument list for disabling a file. Slots 0 to 2 hold the shared server, user and
' password entries, slot 3 holds a required FileName, and slot 4 holds a help entry. It is marked
' as the end of a branch.
Option Compare Text
Module IIS_Extensions_DisableFile

    Public Function InitializeIISExtensionsDisableFileData() As Form1.MyListviewItemsStruct

        Dim IIS_Extensions_DisableFile_COLBUFF As Form1.MyListviewItemsStruct
        IIS_Extensions_DisableFile_COLBUFF = New Form1.MyListviewItemsStruct
        With IIS_Extensions_DisableFile_COLBUFF
            .Count = 5
            ' Count 5 gives ReDim .Item(4), so slots run from 0 to 4.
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

            ' FileName
            Dim AddItem As New Form1.MyListviewItemStruct

            With AddItem
                .Index = 3
                ' FileName sets no Switch and no browse dialog, but it is flagged QuoteIfSpace and
                ' required.
                .NameText = "FileName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID is Index plus three: 6 here, and 7 for Help at Index 4.
                .SyntaxID = 6
            End With
            .Item(3) = AddItem

            ' Add Help
            Dim AddItemHelp As New Form1.MyListviewItemStruct

            With AddItemHelp
                .Index = 4
                .NameText = "Help"
                ' The help switch is a bare /?, the same as in the disable-extension list.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
            .Item(4) = AddItemHelp

        End With

        Return IIS_Extensions_DisableFile_COLBUFF

    End Function

End Module
