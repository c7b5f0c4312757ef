' Builds the parameter list for removing a file. It holds the shared server, user and password
' entries, a required FileName text box, and Help, mirroring the enable-file list item for item.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Diagnostics
Imports CommandXpress.Form1

Module IIS_Extensions_RemoveFile
    Public Function InitializeIISExtensionsRemoveFileData() As MyListviewItemsStruct

        With InitializeIISExtensionsRemoveFileData
            .Count = 5
            ' Count 5 gives slots 0..4, matching the five assignments below.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData

            With .Item(3)
                .Index = 3
                .NameText = "FileName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                ' The bare /? switch here has no subcommand, unlike the FTP directory help
                ' entries, which include one.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With

    End Function
End Module
