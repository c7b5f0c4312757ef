' Builds the eight-entry option list for the gpresult command once and caches it in Static locals,
' so every later call returns the stored list without rebuilding it. Each entry is filled directly
' in its array slot, with Index equal to the slot. Count is fixed at 8 to match the 0 to 7 array,
' and the last slot is the help entry.
Option Compare Text
Option Strict On
Option Explicit On
Imports CommandXpress.Form1
Module GPResult
    Public Function InitializeGPResultData() As MyListviewItemsStruct
        ' Static locals survive across calls. isDataInitialized guards the one-time build, and the
        ' finished list is assigned to gpResultData only after all eight slots are filled.
        Static gpResultData As MyListviewItemsStruct
        Static isDataInitialized As Boolean = False
        If Not isDataInitialized Then
            Dim localData As New MyListviewItemsStruct()
            localData.Count = 8
            localData.Item = New MyListviewItemStruct(7) {}
            localData.ExtractDataOfSelectedItemOnly = False
            localData.IsEndOfBranch = True
            localData.CurrentlySelectedItem = -1
            localData.ParentName = "GPResult"
            With localData.Item(0)
                .Index = 0
                .NameText = "RemoteSystem"
                .Switch = "/S"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 2
            End With
            With localData.Item(1)
                .Index = 1
                .NameText = "RemoteUser"
                .Switch = "/U"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            With localData.Item(2)
                .Index = 2
                .NameText = "Password"
                .Switch = "/P"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            With localData.Item(3)
                .Index = 3
                .NameText = "TargetUserName"
                .Switch = "/user"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID does not follow Index for this pair: TargetUserName at Index 3 has 6
                ' while Scope at Index 4 has 5. Every other entry's SyntaxID rises with its Index.
                .SyntaxID = 6
            End With
            With localData.Item(4)
                .Index = 4
                .NameText = "Scope"
                ' Scope has its own /SCOPE switch, and its combo items carry bare values
                ' (computer, user) as their Switch.
                .Switch = "/SCOPE"
                .InputControlType = InputControlTypeEnum.EditableComboBox
                .ComboBoxItems.Count = 2
                ' ReDim to upper bound 1 gives two combo slots, matching ComboBoxItems.Count = 2.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "Computer"
                .ComboBoxItems.Item(0).Switch = "computer"
                .ComboBoxItems.Item(1).NameText = "User"
                .ComboBoxItems.Item(1).Switch = "user"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            With localData.Item(5)
                .Index = 5
                .NameText = "OutputDetail"
                ' OutputDetail has no Switch. It is flagged ForceTextValueAsSwitch, and its combo
                ' items hold complete switches (/V, /Z) in their Switch fields, the reverse of the
                ' Scope entry's layout.
                .InputControlType = InputControlTypeEnum.EditableComboBox
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "Verbose"
                .ComboBoxItems.Item(0).Switch = "/V"
                .ComboBoxItems.Item(1).NameText = "Super-Verbose"
                .ComboBoxItems.Item(1).Switch = "/Z"
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            With localData.Item(6)
                .Index = 6
                .NameText = "OutputToFile"
                ' The switch is the output redirection operator followed by a space. The entry is
                ' flagged ConcatenateTextValueToPrevText, and its value comes from a save-file
                ' dialog.
                .Switch = "> "
                .InputControlType = InputControlTypeEnum.TextBox
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            With localData.Item(7)
                .Index = 7
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
            isDataInitialized = True
            gpResultData = localData
        End If
        InitializeGPResultData = gpResultData
    End Function
End Module
