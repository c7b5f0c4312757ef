' Builds the parameter list for querying FTP virtual directories. It holds the shared server, user
' and password entries, a required site, an optional parent path, and Help. It drops the directory
' name that the create and delete lists require.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Diagnostics
Imports CommandXpress.Form1

Module IIS_FTPDirectory_Query
    Public Function InitializeIISFTPDirectoryQueryData() As MyListviewItemsStruct

        With InitializeIISFTPDirectoryQueryData
            .Count = 6
            ' Count 6 gives slots 0..5.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData

            With .Item(3)
                .Index = 3
                .NameText = "FTPSite"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "ParentVirtualPath"
                .InputControlType = InputControlTypeEnum.TextBox
                ' ParentVirtualPath is the only optional field added here; it keeps the same
                ' ConcatenateTextValueToPrevText flag as in the other FTP directory lists.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(5)
                .Index = 5
                .NameText = "Help"
                ' Help passes "/query /?" and takes SyntaxID 8, after the site's 6 and the parent
                ' path's 7.
                .Switch = "/query /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With

    End Function
End Module
