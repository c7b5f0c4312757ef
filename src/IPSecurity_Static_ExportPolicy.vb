' Defines the two-item parameter table for exporting a policy: a required file path and a Help
' item that runs on double-click. The path is quoted when it contains a space, and the table ends
' its branch.
Option Compare Text
Imports System.IO
Imports Microsoft.Win32
Imports System.Math
Module IPSecurity_Static_ExportPolicy
    Function InitializeNetshIPSecurityStaticExportPolicyData() As Form1.MyListviewItemsStruct
        With InitializeNetshIPSecurityStaticExportPolicyData
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static ExportPolicy"

            With .Item(0)
                .Index = 0
                .NameText = "File"
                .Switch = "file="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                ' The browse dialog is a save-file dialog, which lets the user name a file that
                ' does not exist yet.
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With
    End Function
End Module
