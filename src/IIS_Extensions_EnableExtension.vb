' Builds the parameter list for enabling an extension. It holds the shared server, user and
' password entries in slots 0 to 2, one required ID text box in slot 3, and Help in slot 4.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Diagnostics
Imports CommandXpress.Form1

Module IIS_Extensions_EnableExtension
    Public Function InitializeIISExtensionsEnableExtensionData() As MyListviewItemsStruct

        With InitializeIISExtensionsEnableExtensionData
            .Count = 5
            ' Sizing the array from Count keeps them in step: 5 gives slots 0..4, and each later
            ' Index must match its slot.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData

            With .Item(3)
                .Index = 3
                ' Unlike ApplicationName and FileName in the sibling enable lists, ID does not set
                ' QuoteIfSpace.
                .NameText = "ID"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With

    End Function
End Module
