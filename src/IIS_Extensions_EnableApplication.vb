' Builds the parameter list for enabling an application. It holds the shared server, user and
' password entries from common initializers in slots 0 to 2, then one required application-name
' text box, then a Help entry last.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Diagnostics
Imports CommandXpress.Form1

Module IIS_Extensions_EnableApplication
    Public Function InitializeIISExtensionsEnableApplicationData() As MyListviewItemsStruct

        With InitializeIISExtensionsEnableApplicationData
            .Count = 5
            ' Count is set first and the array is sized from it, so Count and the slot count stay
            ' equal; 5 gives slots 0..4. A Count of 0 would give an upper bound of -1, an empty
            ' array.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData

            With .Item(3)
                .Index = 3
                .NameText = "ApplicationName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                ' Help sends only the bare /? switch from the final slot. Its SyntaxID 7 follows
                ' the 6 of the text box before it.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With

    End Function
End Module
