' Builds the parameter list for removing a dependency. After the shared server, user and password
' entries come two required text boxes, ApplicationName and ID(s), then Help. This is the largest
' extensions sub-list at six items.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Diagnostics
Imports CommandXpress.Form1

Module IIS_Extensions_RemoveDependency
    Public Function InitializeIISExtensionsRemoveDependencyData() As MyListviewItemsStruct

        With InitializeIISExtensionsRemoveDependencyData
            .Count = 6
            ' Count 6 yields slots 0..5. Each With block below sets an Index equal to its slot.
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
                ' ID(s) is a second required text box. Unlike ApplicationName above it, it does
                ' not set QuoteIfSpace.
                .NameText = "ID(s)"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' Help sits in the last slot, 5, with SyntaxID 8, continuing the 6, 7 run of the two
            ' text boxes.
            With .Item(5)
                .Index = 5
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With

    End Function
End Module
