Option Compare Text
Imports System.IO
Imports Microsoft.Win32
Imports System.Math
Module IPSecurity_Static_ImportPolicy
    ''' <summary>
    ''' Mirrors the export list. Only BrowseDialogType and ParentName differ.
    ''' </summary>
    Function InitializeNetshIPSecurityStaticImportPolicyData() As Form1.MyListviewItemsStruct
        ' The With block fills the function's implicit return value in place. Setting Count to 2
        ' before ReDim .Item(.Count - 1) gives slots 0 and 1, which the File and Help blocks below
        ' then fill.
        With InitializeNetshIPSecurityStaticImportPolicyData
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the valid item range of 0 to 1, so the list starts with no real item
            ' index selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static ImportPolicy"

            With .Item(0)
                .Index = 0
                .NameText = "File"
                .Switch = "file="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                ' The export File item uses 2 here. Change the two together only if both dialogs
                ' should change.
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' Help sets no InputControlType, QuoteIfSpace or IsRequired, so those keep the
            ' structure's defaults. It uses the help background colour instead of the item group
            ' colour.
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
