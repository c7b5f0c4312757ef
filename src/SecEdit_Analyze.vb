Option Compare Text
Option Strict On
Option Explicit On
Imports CommandXpress.Form1
''' <summary>
''' Builds the list of six command-line switch descriptors for the SecEdit analyze command and
''' returns it as a MyListviewItemsStruct. Each entry pairs a display name with its switch text,
''' input control kind, optional browse dialog, quoting flag, background color and SyntaxID. The
''' function writes straight into its own result variable. The only outside state it reads is the
''' global background color values.
''' </summary>
Module SecEdit_Analyze
    ''' <summary>
    ''' Count 6 matches the ReDim upper bound of 5. Index equals array position, and SyntaxIDs run
    ''' from 3 to 8.
    ''' </summary>
    Public Function InitializeSecEditAnalyzeData() As MyListviewItemsStruct
        InitializeSecEditAnalyzeData.Count = 6
        ' The function result starts empty, so a plain ReDim only allocates and there is nothing
        ' to preserve.
        ReDim InitializeSecEditAnalyzeData.Item(5)
        InitializeSecEditAnalyzeData.ExtractDataOfSelectedItemOnly = False
        InitializeSecEditAnalyzeData.IsEndOfBranch = True
        ' -1 lies outside the valid item range 0 to 5, so it names no item.
        InitializeSecEditAnalyzeData.CurrentlySelectedItem = -1

        With InitializeSecEditAnalyzeData.Item(0)
            .Index = 0
            .NameText = "DBFileName"
            .Switch = "/db"
            .InputControlType = InputControlTypeEnum.TextBox
            ' This entry uses a save dialog, while the template entry below uses an open dialog.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            ' This entry takes a path, so QuoteIfSpace lets a value containing spaces be quoted.
            .QuoteIfSpace = True
            ' The only entry in these lists marked IsRequired.
            .IsRequired = True
            ' Color groups follow the switch order: items 0 and 1 use group 1, item 2 uses group
            ' 2, and items 3 and 4 use group 3.
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With

        With InitializeSecEditAnalyzeData.Item(1)
            .Index = 1
            .NameText = "SecurityTemplateFileName"
            .Switch = "/cfg"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With InitializeSecEditAnalyzeData.Item(2)
            .Index = 2
            .NameText = "Overwrite"
            .Switch = "/overwrite"
            ' Checkbox entries set no BrowseDialogType or QuoteIfSpace, so those fields keep their
            ' defaults.
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 5
        End With

        With InitializeSecEditAnalyzeData.Item(3)
            .Index = 3
            .NameText = "LogFileName"
            .Switch = "/log"
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 6
        End With

        With InitializeSecEditAnalyzeData.Item(4)
            .Index = 4
            .NameText = "QuietMode"
            .Switch = "/quiet"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 7
        End With

        With InitializeSecEditAnalyzeData.Item(5)
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            ' The help entry sets no InputControlType and relies on double-click execution
            ' instead.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
    End Function
End Module
