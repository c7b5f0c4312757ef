' Builds the parameter list for listing applications. It holds only the three shared server, user
' and password entries and Help, so Help lands in slot 3 with SyntaxID 6.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Diagnostics
Imports CommandXpress.Form1

Module IIS_Extensions_ListApplication
    Public Function InitializeIISExtensionsListApplicationData() As MyListviewItemsStruct

        With InitializeIISExtensionsListApplicationData
            .Count = 4
            ' Count 4 sizes the array to slots 0..3. This list adds no text box of its own, so
            ' nothing beyond the shared entries can be marked required.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData

            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With
        End With

    End Function
End Module
