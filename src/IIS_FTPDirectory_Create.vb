' Builds the parameter list for creating an FTP virtual directory. It holds the shared server,
' user and password entries, then the site, the parent path, the directory name, and the physical
' path, which gets a folder browser. Help comes last. Of the fields this list adds,
' ParentVirtualPath alone lacks IsRequired.
Option Compare Text
Option Explicit On 
Option Strict On

Imports System.Diagnostics
Imports CommandXpress.Form1

Module IIS_FTPDirectory_Create
    Public Function InitializeIISFTPDirectoryCreateData() As MyListviewItemsStruct

        With InitializeIISFTPDirectoryCreateData
            .Count = 8
            ' Count 8 gives slots 0..7, the largest list in this group.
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
                ' ParentVirtualPath sets ConcatenateTextValueToPrevText and is optional.
                ' VirtualDirectoryName below does not set that flag here, though it does in the
                ' delete list.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(5)
                .Index = 5
                .NameText = "VirtualDirectoryName"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(6)
                .Index = 6
                .NameText = "VirutualDirPhysicalPath"
                ' BrowseDialogType selects FolderBrowserDialog for this text box. No other field
                ' in these lists has a browse dialog.
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(7)
                .Index = 7
                .NameText = "Help"
                ' Help's switch is "/create /?" rather than a bare /?, so the subcommand is
                ' repeated. SyntaxID 10 continues the 6..9 run of the four text boxes.
                .Switch = "/create /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 10
            End With
        End With

    End Function

End Module
