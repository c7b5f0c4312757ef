' Builds the net file option table anew on each call: an ID TextBox with no switch, a Close
' CheckBox carrying /close, and a Help entry.
Option Compare Text
Option Strict On
Option Explicit On

Module Net_File
    Public Function InitializeNetFileData() As Form1.MyListviewItemsStruct

        InitializeNetFileData = Nothing
        InitializeNetFileData.Count = 3
        ' Count 3 gives slots 0 to 2 through the Count - 1 bound.
        ReDim InitializeNetFileData.Item(InitializeNetFileData.Count - 1)
        InitializeNetFileData.ExtractDataOfSelectedItemOnly = False
        InitializeNetFileData.IsEndOfBranch = True
        InitializeNetFileData.CurrentlySelectedItem = -1
        InitializeNetFileData.ParentName = "Net File"

        Dim TempListviewItem As Form1.MyListviewItemStruct = Nothing

        TempListviewItem.Index = 0
        TempListviewItem.NameText = "ID"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
        TempListviewItem.QuoteIfSpace = True
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 3
        InitializeNetFileData.Item(0) = TempListviewItem

        ' Resetting to Nothing clears QuoteIfSpace from the ID entry, so the Close check box does
        ' not inherit it.
        TempListviewItem = Nothing

        TempListviewItem.Index = 1
        TempListviewItem.NameText = "Close"
        TempListviewItem.Switch = "/close"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 4
        InitializeNetFileData.Item(1) = TempListviewItem


        TempListviewItem = Nothing
        TempListviewItem.Index = 2
        TempListviewItem.NameText = "Help"
        ' Help uses the help-command form with SyntaxID 2, the pattern of the other Net_* tables.
        TempListviewItem.Switch = "help File"
        TempListviewItem.ExecuteOnDBLClick = True
        TempListviewItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        TempListviewItem.IsHelpItem = True
        TempListviewItem.SyntaxID = 2
        InitializeNetFileData.Item(2) = TempListviewItem

    End Function
End Module
