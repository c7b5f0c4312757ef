' Builds the leaf list for the RIP dump command: an optional output-file target and Help. Unlike
' the other lists in this set, it sets no ParentName, so that field keeps its default.
Option Strict On
Option Explicit On
Option Compare Text

Module Routing_IP_RIP_Dump

    Public Function InitializeNetshRoutingIPRIPDumpData() As Form1.MyListviewItemsStruct


        InitializeNetshRoutingIPRIPDumpData.Count = 2
        InitializeNetshRoutingIPRIPDumpData.Item = New Form1.MyListviewItemStruct(1) {}
        InitializeNetshRoutingIPRIPDumpData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPRIPDumpData.IsEndOfBranch = True 'End of a branch
        ' Starting at -1 puts the selection outside slots 0 and 1.
        InitializeNetshRoutingIPRIPDumpData.CurrentlySelectedItem = -1

        'item names
        ' INITIALIZE NEW STRUCTURE FOR EACH OF THE FOLLOWING ITEMS

        Dim l_index As UInt16
        l_index = 0S
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).NameText = "OutputToFile"
        ' The switch is the '>' redirection token rather than a name= style parameter, and the
        ' entry is paired with a save-file browse dialog.
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).Switch = ">"
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).QuoteIfSpace = True
        ' IsRequired and ConcatenateTextValueToPrevText are not set, so both keep their defaults
        ' for this entry.
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).SyntaxID = 7

        l_index = 1S
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).NameText = "Help"
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).Switch = "/?"
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).ExecuteOnDBLClick = True
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).IsHelpItem = True
        ' With its one parameter at 7, Help is numbered 8 here.
        InitializeNetshRoutingIPRIPDumpData.Item(l_index).SyntaxID = 8

    End Function

End Module
