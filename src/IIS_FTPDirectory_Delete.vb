' Builds the parameter list for deleting an FTP virtual directory. It holds the shared server,
' user and password entries, then the site, an optional parent path and the directory name, then
' Help. Its fields match the create list minus the physical path.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Diagnostics
Imports CommandXpress.Form1

Module IIS_FTPDirectory_Delete
    Public Function InitializeIISFTPDirectoryDeleteData() As MyListviewItemsStruct

        With InitializeIISFTPDirectoryDeleteData
            .Count = 7
            ' Count 7 yields slots 0..6.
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

            ' ParentVirtualPath is again optional, with no IsRequired, and sets
            ' ConcatenateTextValueToPrevText.
            With .Item(4)
                .Index = 4
                .NameText = "ParentVirtualPath"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(5)
                .Index = 5
                .NameText = "VirtualDirectoryName"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                ' Unlike in the create list, VirtualDirectoryName here sets
                ' ConcatenateTextValueToPrevText and does not set QuoteIfSpace.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(6)
                .Index = 6
                .NameText = "Help"
                ' Help passes "/delete /?". Its SyntaxID 9 follows the 6, 7 and 8 of the three
                ' text boxes.
                .Switch = "/delete /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
        End With

    End Function
End Module
