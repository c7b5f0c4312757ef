' Builds and returns a new three-entry option list for the dynamic Show MMPolicy command: a
' required Name with All as its single preset, an output file chosen through a save dialog, and
' Help. The entries are stored slot by slot, with each Index equal to its slot.
Option Compare Text
Module IPSecurity_Dynamic_Show_MMPolicy
    Public Function InitializeNetshIPSecurityDynamicShowMMPolicyData() As Form1.MyListviewItemsStruct
        Dim MainListViewItemsEvent As New Form1.MyListviewItemsStruct
        MainListViewItemsEvent.Count = 3
        ' Upper bound 2 gives slots 0 to 2, matching Count 3.
        ReDim MainListViewItemsEvent.Item(2)
        MainListViewItemsEvent.ExtractDataOfSelectedItemOnly = False
        MainListViewItemsEvent.IsEndOfBranch = True
        MainListViewItemsEvent.CurrentlySelectedItem = -1
        MainListViewItemsEvent.ParentName = "Netsh IPSecurity Dynamic Show MMPolicy"

        Dim aItem As New Form1.MyListviewItemStruct
        aItem.Index = 0
        aItem.NameText = "Name"
        aItem.Switch = "name="
        aItem.InputControlType = 5
        ' The combo list is sized to one slot and its Count set to 1 before its only entry, All,
        ' is written into slot 0.
        ReDim aItem.ComboBoxItems.Item(0)
        aItem.ComboBoxItems.Count = 1
        aItem.ComboBoxItems.Item(0).NameText = "All"
        aItem.ComboBoxItems.Item(0).Switch = "all"
        aItem.QuoteIfSpace = True
        ' Neither of the other two entries sets this flag.
        aItem.IsRequired = True
        aItem.ConcatenateTextValueToPrevText = True
        aItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        aItem.SyntaxID = 7
        MainListViewItemsEvent.Item(0) = aItem

        Dim bItem As New Form1.MyListviewItemStruct
        bItem.Index = 1
        bItem.NameText = "OutputToFile"
        bItem.Switch = "> "
        bItem.InputControlType = 1
        bItem.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        bItem.QuoteIfSpace = True
        bItem.ConcatenateTextValueToPrevText = True
        bItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SyntaxID continues 7, 8, 9 in slot order.
        bItem.SyntaxID = 8
        MainListViewItemsEvent.Item(1) = bItem

        Dim cItem As New Form1.MyListviewItemStruct
        cItem.Index = 2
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
