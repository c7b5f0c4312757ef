' Builds and returns a new three-entry option list for the dynamic Show All command: a yes/no
' ResolveDNS choice, an output file picked through a save dialog, and Help. Each entry is filled
' in its own local and then stored at the slot equal to its Index, so reordering means changing
' both.
Option Compare Text
Module IPSecurity_Dynamic_Show_All
    Public Function InitializeNetshIPSecurityDynamicShowAllData() As Form1.MyListviewItemsStruct
        Dim MainListViewItemsEvent As New Form1.MyListviewItemsStruct
        MainListViewItemsEvent.Count = 3
        ' Upper bound 2 gives slots 0, 1 and 2, which matches Count 3, so both must change
        ' together when an entry is added.
        ReDim MainListViewItemsEvent.Item(2)
        MainListViewItemsEvent.ExtractDataOfSelectedItemOnly = False
        MainListViewItemsEvent.IsEndOfBranch = True
        MainListViewItemsEvent.CurrentlySelectedItem = -1
        MainListViewItemsEvent.ParentName = "Netsh IPSecurity Dynamic Show All"

        Dim aItem As New Form1.MyListviewItemStruct
        aItem.Index = 0
        aItem.NameText = "ResolveDNS"
        aItem.Switch = "resolvedns="
        aItem.InputControlType = 4
        aItem.QuoteIfSpace = True
        aItem.ComboBoxItems = yesNoCombo_
        aItem.ConcatenateTextValueToPrevText = True
        aItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        aItem.SyntaxID = 7
        MainListViewItemsEvent.Item(0) = aItem

        Dim bItem As New Form1.MyListviewItemStruct
        bItem.Index = 1
        bItem.NameText = "OutputToFile"
        ' The switch is the command shell's output redirection operator, with a trailing space
        ' before the file name.
        bItem.Switch = "> "
        bItem.InputControlType = 1
        bItem.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        bItem.QuoteIfSpace = True
        bItem.ConcatenateTextValueToPrevText = True
        bItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        bItem.SyntaxID = 8
        MainListViewItemsEvent.Item(1) = bItem

        Dim cItem As New Form1.MyListviewItemStruct
        cItem.Index = 2
        ' Help sets no InputControlType, so that field keeps its default.
        cItem.NameText = "Help"
        cItem.Switch = "/?"
        cItem.ExecuteOnDBLClick = True
        cItem.PermanentBgColor = globalHelpItemBackgroundColor_
        cItem.IsHelpItem = True
        cItem.SyntaxID = 9
        MainListViewItemsEvent.Item(2) = cItem

        Return MainListViewItemsEvent

    End Function
End Module
